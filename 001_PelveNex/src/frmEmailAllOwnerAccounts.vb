Public Class frmEmailAllOwnerAccounts

    ' //variables
    Dim Cancelled As Boolean = False

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Cancelled = True
        CloseForm()
    End Sub

    Private Sub frmEmailAllOwnerAccounts_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' //check if first reocrd is selected month
        If General.pnlMCEscrow.cmbMonth.SelectedIndex = 0 Then
            ' The month combo's first entry closes the dialog; its index and the year text are
            ' also passed to the account query.
            CloseForm()
            Exit Sub
        End If

        ' //populate newsletter template
        GetEmailTemplates()

        ' //set month/year label
        lblMonthEndDate.Text = General.pnlMCEscrow.cmbMonth.Text & " " & General.pnlMCEscrow.cmbYear.Text

        ' //get account list
        GetOwnerAccountList()
    End Sub

    Private Sub btnEmail_Click(sender As System.Object, e As System.EventArgs) Handles btnEmail.Click


        ' //Check if this is a sample database; if so, we don't want to email people
        If General.DemoMode = True Then
            ' A sample database never sends email; the click simply returns with no message.
            Exit Sub
        End If

        ' //this routine goes through each property in the escrow list and creates/sends an email to each account owner
        Dim TotalAccounts As Integer, OriginalPropertyID As Integer, PropertyToEmail As Integer

        ' //reset grid filters
        frmCylavio.PL.Properties.View.ClearColumnsFilter()
        ' Filters are cleared on both property views so that setting PL.EditValue to each checked
        ' ID is not limited by a filter left by the user.
        frmCylavio.GridViewSelectProperty.ClearColumnsFilter()

        Try

            ' //disable email button
            btnEmail.Enabled = False

            ' //display progress label
            lblStatus.Visible = True
            ' The loop runs on the UI thread, so the label is repainted by hand or it would not
            ' update until the batch ends.
            lblStatus.Refresh()

            ' //record the property that we are currently viewing

            OriginalPropertyID = General.PropertyID

            ' This flag is set on General for the whole loop below and cleared after it.
            General.ProcessingBatchOwnerAccountEmails = True

            ' //get number of checked accounts
            TotalAccounts = lstAccountsToProcess.CheckedItems.Count


            ' //loop through each property in the checklistbox; if checked, email the owner
            For i As Integer = 0 To TotalAccounts - 1

                ' //if cancel pushed, stop processing
                If Cancelled = False Then

                    ' //get the property id of the current property selected from the listbox
                    PropertyToEmail = lstAccountsToProcess.CheckedItems(i)

                    ' //change the property cmb
                    frmCylavio.PL.EditValue = PropertyToEmail

                    ' //send email
                    General.pnlMCEscrow.EmailOwner(False, gleNewsLetter.EditValue, ckCopyEmailToMC.EditValue, ckReadReceipt.EditValue, ckDeliveryReceipt.EditValue)

                End If

                ' //update status text
                lblStatus.Text = "Processed: " & i + 1
                ' Counts loop passes, not successful sends: after the third checked property this
                ' reads "Processed: 3".
                lblStatus.Refresh()

            Next

            General.ProcessingBatchOwnerAccountEmails = False

            ' //set the property cmb back to original property
            frmCylavio.PL.EditValue = OriginalPropertyID

            lblStatus.Text = "Complete"

            ' //display finished message
            General.MsgBoxDX("Emails sent", "Email owners", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' //done
            CloseForm()

        Catch ex As Exception

            Me.Cursor = Cursors.Default

            General.ProcessingBatchOwnerAccountEmails = False
            frmCylavio.PL.EditValue = OriginalPropertyID

            General.MsgBoxDX("There was an error trying to send the emails to your owners: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)

            CloseForm()

        End Try

    End Sub

    Public Sub GetOwnerAccountList()

        ' //this procedure gets the list of all showing and active properties that also has at least one owner account assigned to it

        Dim DS As DataSet

        Try

            Me.Cursor = Cursors.WaitCursor

            ' //populate grid/gridview
            DS = General.VS.GetOwnerAccountPropertyListToEmailAllOwners(General.Username, General.Password, General.UserID, General.pnlMCEscrow.cmbMonth.SelectedIndex, CInt(General.pnlMCEscrow.cmbYear.Text))

            ' The list shows MCPropertyName and keeps ID as each item's value; every item starts
            ' checked.
            BSOwnerAccounts.DataSource = DS.Tables(0)

            ' //update label
            lblNumberofProps.Text = DS.Tables(0).Rows.Count

            ' //check all
            lstAccountsToProcess.CheckAll()

            ' //update checked listbox counter
            UpdateCheckedCount()

            Me.Cursor = Cursors.Default

        Catch ex As Exception

            Me.Cursor = Cursors.Default

            General.MsgBoxDX("Error getting owner accounts: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    ''' <summary>
    ''' Closes and disposes the dialog; used by cancel, load, completion and error paths.
    ''' </summary>
    Public Sub CloseForm()
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub GetEmailTemplates()

        Dim DS As DataSet

        Try

            Me.Cursor = Cursors.WaitCursor
            ' Lets the wait cursor paint before the blocking service call.
            Application.DoEvents()

            ' //use a blank in case user wants a custom style

            DS = General.VS.GetEmailTemplates(General.Username, General.Password, General.UserID, 0, True, 1)

            Me.Cursor = Cursors.Default

            gleNewsLetter.Properties.DataSource = DS.Tables(0)

        Catch ex As Exception

            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error reading templates: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    Private Sub lstAccountsToProcess_ItemCheck(sender As System.Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles lstAccountsToProcess.ItemCheck
        UpdateCheckedCount()
    End Sub

    Public Sub UpdateCheckedCount()

        ' //update the checked listbox counter 
        lblPropertiesSelected.Text = lstAccountsToProcess.CheckedItems.Count

    End Sub

    Private Sub gleNewsLetter_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles gleNewsLetter.EditValueChanged
        ' The designer starts this value at "0", so Email All stays disabled until a template with
        ' a non-zero ID is picked; picking 0 again later does not disable it.
        If gleNewsLetter.EditValue <> 0 Then
            btnEmail.Enabled = True
        End If
    End Sub
End Class
