' Manages a list of email templates in a panel: loading them, saving edits, adding, deleting,
' sending, setting a default quote template and opening them in an editor. GetTemplates fills the
' dataset field dsEmailTemplates, and the BSTemplates binding source shows the first table of that
' dataset. The current row of BSTemplates supplies the template ID for every action that works on
' one template. Any action that ends by calling GetTemplates first calls SaveTemplates, then stops
' if the dataset still has changes. Replacing the dataset would otherwise throw away edits the
' user has not saved.
Imports DevExpress.XtraEditors.Controls

Public Class panelNewsLettersTemplates
    ''' <summary>
    ''' Replaced as a whole by each GetTemplates call, so any row changes held here are lost unless
    ''' SaveTemplates has sent them first.
    ''' </summary>
    Dim dsEmailTemplates As New DataSet

    ''' <summary>
    ''' Binds a new dataset and a new category list, so the current position is reset. Callers that
    ''' need a given row, such as AddNewTemplate, set the position again afterwards.
    ''' </summary>
    Public Sub GetTemplates()
        ShowPleaseWait("Loading ...")
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get email templates
            dsEmailTemplates = VS.GetEmailTemplates(Username, Password, UserID, 0, True, 0)
            ' The grid edits rows of this table directly. Those edits sit in dsEmailTemplates as
            ' pending row changes until SaveTemplates accepts them.
            BSTemplates.DataSource = dsEmailTemplates.Tables(0)

            'Get email template categories
            Dim dsTemplateCategories As DataSet = VS.GetEmailTemplateCategories(Username, Password, UserID)
            ' Fills the category lookup, so each template's TemplateCategory number is shown from
            ' this list.
            gleTemplateCategory.DataSource = dsTemplateCategories.Tables(0)

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            HidePleaseWait()
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        HidePleaseWait()
    End Sub

    ''' <summary>
    ''' The return value of the call is a string, and an empty string means success. On any failure
    ''' the row changes stay pending, so callers use HasChanges to tell a failed save from a
    ''' successful one.
    ''' </summary>
    Public Sub SaveTemplates()
        ' In demo mode nothing is saved and nothing is accepted. Every caller exits on DemoMode
        ' before it reaches this call.
        If DemoMode Then Exit Sub

        Try
            ' Commits the edit still open on the current row into the table. Without it, a change
            ' still being typed would not count in HasChanges and would not be sent.
            BSTemplates.EndEdit()
            If dsEmailTemplates.HasChanges() Then
                Me.Cursor = Cursors.WaitCursor
                ' GetChanges passes only the added, modified or deleted rows rather than the whole
                ' table.
                Dim result As String = VS.SaveEmailTemplates(Username, Password, UserID, dsEmailTemplates.GetChanges)
                Me.Cursor = Cursors.Default
                If result = "" Then
                    ' Marks every row unchanged, so the next HasChanges check returns False and
                    ' the same edits are not sent twice.
                    dsEmailTemplates.AcceptChanges()
                Else
                    MsgBoxDX("Error saving email templates: " & result, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub AddNewTemplate()
        If DemoMode Then Exit Sub
        ' Saves pending edits before the reload below would throw them away. Nothing is added
        ' while they could not be saved.
        SaveTemplates()
        If dsEmailTemplates.HasChanges Then Exit Sub

        ' Trimming means a name made only of spaces is refused as well.
        If txtNewTemplateDescription.Text.Trim = "" Then
            MsgBoxDX("You must enter a name for this template", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The returned integer is taken as the new row's ID. Any value of zero or less is
            ' treated as a failure.
            Dim intTemplateID As Integer = VS.AddEmailTemplate(Username, Password, UserID, txtNewTemplateDescription.Text)
            Me.Cursor = Cursors.Default
            If intTemplateID > 0 Then
                GetTemplates()
                ' Find returns the position of the row whose ID column matches. For example, a
                ' returned ID of 42 found in the fourth row gives Position 3, which selects the
                ' new template.
                BSTemplates.Position = BSTemplates.Find("ID", intTemplateID)
            Else
                MsgBoxDX("Error adding new template, zero ID returned", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("AddNewTemplate: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnCancelNewTemplate_Click(sender As Object, e As EventArgs) Handles btnCancelNewTemplate.Click
        btnPopupAddTemplate.HideDropDown()
    End Sub

    Private Sub btnAddTemplate_Click(sender As Object, e As EventArgs) Handles btnAddTemplate.Click
        btnPopupAddTemplate.HideDropDown()
        AddNewTemplate()
        ' The box is cleared whatever the result, so a refused or failed name must be typed again.
        txtNewTemplateDescription.Text = ""
    End Sub

    Private Sub txtNewTemplateDescription_InvalidValue(sender As System.Object, e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs) Handles txtNewTemplateDescription.InvalidValue
        ' Supplies the message the editor shows when the Validating handler below cancels.
        e.ErrorText = "You must enter a description"
    End Sub

    Private Sub txtNewTemplateDescription_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txtNewTemplateDescription.Validating
        If txtNewTemplateDescription.Text.Trim = "" Then
            ' Cancelling keeps focus in the box while it is blank or only spaces.
            e.Cancel = True
        End If
    End Sub

    Private Sub btnDeleteTemplate_Click(sender As Object, e As EventArgs) Handles btnDeleteTemplate.Click
        If DemoMode Then Exit Sub

        ' Position is -1 when the list is empty, so nothing is deleted and no prompt is shown.
        If BSTemplates.Position >= 0 Then
            Dim strMessage As String = "Are you sure you want to delete the selected template?" & vbCrLf & vbCrLf
            strMessage = strMessage & BSTemplates.Current("TemplateName")
            If MsgBoxDX(strMessage, "Delete Template", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Saves before the delete, because a successful delete reloads the list and would
                ' drop unsaved edits. Nothing is deleted while they could not be saved.
                SaveTemplates()
                If dsEmailTemplates.HasChanges Then Exit Sub
                Try
                    Me.Cursor = Cursors.WaitCursor
                    ' The ID is read again after SaveTemplates. Saving does not move the position,
                    ' so the row the user confirmed is still the current one.
                    Dim result As String = VS.DeleteEmailTemplate(Username, Password, UserID, BSTemplates.Current("ID"))
                    Me.Cursor = Cursors.Default
                    If result = "" Then
                        ' Reloads only on success. On an error the list stays as it was, with the
                        ' deleted template still in it.
                        GetTemplates()
                    Else
                        MsgBoxDX("Error deleting template: " & result, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    MsgBoxDX(ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        End If

    End Sub


    Private Sub btnPopupAddTemplate_Click(sender As Object, e As EventArgs) Handles btnPopupAddTemplate.Click
        txtNewTemplateDescription.Focus()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        btnPopupSendTestEmail.HideDropDown()
    End Sub

    Private Sub btnSendTestEmail_Click(sender As Object, e As EventArgs) Handles btnSendTestEmail.Click
        If DemoMode Then Exit Sub
        SaveTemplates()

        btnPopupSendTestEmail.HideDropDown()

        ' A cleared text box passes an empty address to the call unchanged.
        Dim intTemplateID As Integer = BSTemplates.Current("ID")
        Dim strEmailAddress As String = txtTestEmail.Text
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Differs from the distribution-list send only in the fifth and sixth arguments: True
            ' and the typed address here, False and an empty string there.
            Dim strResult As String = VS.SendEmailTemplate(Username, Password, UserID, intTemplateID, True, strEmailAddress, 0, 0, 0, False, "", False, False, False, 0)
            Me.Cursor = Cursors.Default
            If strResult <> "" Then
                MsgBoxDX(strResult, "Oops", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Status("Test email sent")
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error sending test email: " & ex.Message, "Oops", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnSendToDistributionList_Click(sender As Object, e As EventArgs) Handles btnSendToDistributionList.Click
        If DemoMode Then Exit Sub
        If BSTemplates.Position >= 0 Then
            Dim intTemplateCategory As Integer = BSTemplates.Current("TemplateCategory")
            Dim strCategoryDesc As String = ""
            ' Only categories 1, 3, 5 and 6 get a description and go on to the prompt. For
            ' example, category 5 produces the question "Are you sure you want to send this to all
            ' past guests?". Every other value, including 7, 10 and 11, shows the same refusal and
            ' exits.
            Select Case intTemplateCategory
                Case 1 ' Active owners
                    strCategoryDesc = "active owners"
                Case 3 ' Staff Contacts
                    strCategoryDesc = "staff in your contacts list"
                Case 5 ' Past guests
                    strCategoryDesc = "past guests"
                Case 6 'Future
                    strCategoryDesc = "future guests"
                Case 7, 10, 11  ' Quotes, Prospects, Login to website
                    MsgBoxDX("You can not send this template to a distribution list", "Cannot send to distribution list", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Case Else
                    MsgBoxDX("You can not send this template to a distribution list", "Cannot send to distribution list", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
            End Select
            Dim strAreYouSure As String = "Are you sure you want to send this to all " & strCategoryDesc & "?"
            ' Only No cancels. The buttons are YesNo, so any other answer goes on to send.
            If MsgBoxDX(strAreYouSure, "Send to all " & strCategoryDesc & "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

            Dim intTemplateID As Integer = BSTemplates.Current("ID")
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim strResult As String = VS.SendEmailTemplate(Username, Password, UserID, intTemplateID, False, "", 0, 0, 0, False, "", False, False, False, 0)
                Me.Cursor = Cursors.Default
                ' Here a non-empty result is shown as a list of send errors rather than as a
                ' single failure.
                If strResult = "" Then
                    MsgBoxDX("Email sent to all " & strCategoryDesc, "Email sent", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MsgBoxDX("The following errors occurred sending email:" & vbCrLf & vbCrLf & strResult, "Email", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error sending email:" & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs whenever the selected row changes, including after a reload, so button states follow
    ''' the current template.
    ''' </summary>
    Private Sub BSTemplates_CurrentChanged(sender As Object, e As EventArgs) Handles BSTemplates.CurrentChanged
        Try
            If BSTemplates.Position >= 0 Then
                btnPopupSendTestEmail.Enabled = True
                btnSendToDistributionList.Enabled = True
                btnDeleteTemplate.Enabled = True
                ' The default-quote button appears only for category 7 rows, which keeps
                ' btnSetDefaultQuoteTemplate_Click from being offered for other categories.
                If BSTemplates.Current("TemplateCategory") = 7 Then
                    btnSetDefaultQuoteTemplate.Visible = True
                Else
                    btnSetDefaultQuoteTemplate.Visible = False
                End If
            Else
                btnPopupSendTestEmail.Enabled = False
                btnSendToDistributionList.Enabled = False
                btnDeleteTemplate.Enabled = False
                btnSetDefaultQuoteTemplate.Visible = False
            End If

            ' Once these two buttons are hidden, nothing in this class sets them visible again.
            If eUser.MC = False Then
                btnPopupSendTestEmail.Visible = False
                btnSendToDistributionList.Visible = False
            End If
        Catch ex As Exception
            MsgBoxDX("BST_CC:" & ex.Message, "Oops", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnInsertHTML_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub btnPopupSendTestEmail_Click(sender As Object, e As EventArgs) Handles btnPopupSendTestEmail.Click
    End Sub

    Private Sub btnCreateDefaultTemplates_Click(sender As Object, e As EventArgs) Handles btnCreateDefaultTemplates.Click
        If DemoMode Then Exit Sub
        ' Saves pending edits first, because the reload below would drop them.
        SaveTemplates()
        If dsEmailTemplates.HasChanges Then Exit Sub
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim strResult As String = Cylavio.CreateDefaultGuestOwnerQuoteTemplates(Username, Password, UserID)
            GetTemplates()
            Me.Cursor = Cursors.Default
            If strResult <> "" Then
                MsgBoxDX("Error: " & strResult, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnSetDefaultQuoteTemplate_Click(sender As Object, e As EventArgs) Handles btnSetDefaultQuoteTemplate.Click
        ' Position is -1 when no row is selected, and then nothing happens.
        If BSTemplates.Position >= 0 Then
            Dim strMsg = "This will set the selected Quote Template as default (and the one used by site visitors)." & vbCrLf & vbCrLf
            strMsg = strMsg & "Would you like to set this quote template as the default?"
            ' With YesNoCancel, both No and Cancel end the handler here without any change.
            If MsgBoxDX(strMsg, "Set as default", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Checked only after the user confirms, so the prompt still appears in demo mode.
                If DemoMode Then Exit Sub
                ' Saves pending edits first, because the reload below would drop them.
                SaveTemplates()
                If dsEmailTemplates.HasChanges Then Exit Sub
                Try
                    Me.Cursor = Cursors.WaitCursor
                    ' The ID comes from the current row. The call happens after SaveTemplates,
                    ' which does not change the position.
                    Dim result As String = VS.SetDefaultQuoteTemplate(Username, Password, UserID, BSTemplates.Current("ID"))
                    If result = "" Then
                        ' Reloading after success refreshes the rows so they show the new default.
                        GetTemplates()
                    Else
                        Me.Cursor = Cursors.Default
                        MsgBoxDX("Error: " & result, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    Me.Cursor = Cursors.Default
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' The editor opens modally on the current template. Disposing it after ShowDialog returns
    ''' releases the form, because a form shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If BSTemplates.Position >= 0 Then
            ShowPleaseWait("Loading ...")

            Dim frm As New frmTemplateEditor
            ' An unticked standard-mode box opens the editor in advanced mode, and a ticked one
            ' opens it in standard mode.
            If ckStandardMode.Checked Then
                frm.AdvancedMode = False
            Else
                frm.AdvancedMode = True
            End If
            ' Assigned before ShowDialog so the editor has the ID ready when it loads.
            frm.TemplateID = BSTemplates.Current("ID")
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Does the same work as btnEdit_Click, after first closing btnEdit's drop-down.
    ''' </summary>
    Private Sub btnDropDownEdit_Click(sender As Object, e As EventArgs) Handles btnDropDownEdit.Click
        btnEdit.HideDropDown()

        If BSTemplates.Position >= 0 Then
            ShowPleaseWait("Loading ...")

            Dim frm As New frmTemplateEditor
            ' Same mapping as in btnEdit_Click: ticked gives standard mode, unticked gives
            ' advanced mode.
            If ckStandardMode.Checked Then
                frm.AdvancedMode = False
            Else
                frm.AdvancedMode = True
            End If
            frm.TemplateID = BSTemplates.Current("ID")
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub
End Class
