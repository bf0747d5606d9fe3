' Handles the actions on the selected works order: deleting it, adding it to the owner account,
' and turning it into a report preview, an HTML page or a plain-text body for email. It also
' builds the list and markup summary reports and fills the change-history popup. Each action reads
' the current row of BSWorksOrders, passes its IDs and the user's credentials to VS, and treats an
' empty returned string as success. The summary reports and the escrow step call SaveWorksOrders
' before they read data. The email button handler gets its body from PrintSelected, and
' HideShowEmailWOOption keeps that button enabled only for orders with an allocated contact.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports DevExpress.XtraReports.UI

Partial Public Class PanelWorksOrders
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Asks for confirmation, then deletes the current order. On success it reloads the list
    ''' through GetWorksOrders. On failure it shows the returned message and leaves the grid
    ''' unchanged.
    ''' </summary>
    Public Sub DeleteWorksOrder()

        If DemoMode Then Exit Sub

        ' Position is -1 when the binding source has no current row, so this guard stops the
        ' Current reads below from running on an empty list.
        If BSWorksOrders.Position >= 0 Then
            If MsgBoxDX("Are you sure you would like to delete the selected Task?", "Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Me.Cursor = Cursors.WaitCursor

                Dim DateFrom As Date
                Dim PropertyID As Integer
                Dim ErrorMessage As String
                Dim WOID As Integer
                Dim Subject As String
                WOID = BSWorksOrders.Current("ID")
                Subject = BSWorksOrders.Current("Subject")
                DateFrom = BSWorksOrders.Current("DateFrom")
                PropertyID = BSWorksOrders.Current("PropertyID")
                ' The ID, subject, date and property all come from the row before deletion,
                ' because that row is gone after the reload.
                ErrorMessage = VS.DeleteWorksOrder(Username, Password, PropertyID, UserID, eUser.AccessControl.UserID, DateFrom, WOID, Subject)

                If ErrorMessage = "" Then
                    GetWorksOrders()
                Else
                    Me.Cursor = Cursors.Default
                    MsgBoxDX("Error deleting Works Order: " & ErrorMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                Me.Cursor = Cursors.Default
            End If
        End If

    End Sub

    Private Sub btnDeleteWorksOrder_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteWorksOrder.Click
        DeleteWorksOrder()
    End Sub

    ''' <summary>
    ''' Sends the current order to the owner account. It skips bookings-only and demo use, and asks
    ''' again if the row is already flagged InEscrow, so a repeat add needs an explicit Yes.
    ''' </summary>
    Public Sub AddToEscrow()

        If IsBookingsOnly() Then Exit Sub
        If DemoMode Then Exit Sub
        If BSWorksOrders.Current("InEscrow") Then
            If MsgBoxDX("This Works Order is already flagged as having been added to the Owner Account." & vbNewLine & vbNewLine & "Are you sure you would like to add it again to the Owner Account?", "Add to Owner Account", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim PropertyID As Integer
        Dim ErrorMessage As String
        Dim WOID As Integer

        ' Saves pending grid edits before the row's IDs are read and sent.
        SaveWorksOrders()

        PropertyID = BSWorksOrders.Current("PropertyID")
        WOID = BSWorksOrders.Current("ID")
        ErrorMessage = VS.AddWOToEscrow(Username, Password, PropertyID, UserID, eUser.AccessControl.UserID, WOID)

        If ErrorMessage = "" Then
            ' Sets the flag on the focused grid row directly instead of reloading, so the next
            ' call's InEscrow check sees it. -1 is the integer value of True in VB.
            GridViewWorksOrders.SetRowCellValue(GridViewWorksOrders.FocusedRowHandle, "InEscrow", -1)
            Status("Added WO to Owner Account")
        Else
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error adding Works Order to Owner Account." & vbNewLine & vbNewLine & ErrorMessage, "Error processing works order", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnWorksOrderToEscrow_Click(sender As System.Object, e As System.EventArgs) Handles btnWorksOrderToEscrow.Click
        ' Uses the control's own PropertyID, not the row's, so the action does nothing when no
        ' property is selected.
        If PropertyID > 0 Then AddToEscrow()
    End Sub

    Public Sub GotoWorksOrder(WOID As Integer)
        ' Moves the binding source to the row whose ID column matches WOID, which also moves the
        ' grid focus.
        BSWorksOrders.Position = BSWorksOrders.Find("ID", WOID)
    End Sub

    Private Sub btnPrintSelected_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintSelected.Click
        PrintSelected(False, False)
    End Sub

    ''' <summary>
    ''' Builds one order's output in three forms. With EmailWO and PlainText it returns a text body.
    ''' With EmailWO alone it returns the report exported as HTML. With neither it shows a print
    ''' preview and returns an empty string. Every field is read from BSWorksOrders.Current, so a
    ''' row must be current.
    ''' </summary>
    Public Function PrintSelected(ByVal EmailWO As Boolean, ByVal PlainText As Boolean) As String

        Dim CleanerAllocated As String
        Dim CleanerContactID As Integer
        Dim StartDate As String
        Dim EndDate As String
        Dim WOStatus As String
        Dim HeaderText As String
        Dim WOComments As String
        Dim WOMCComments As String
        Dim WOEscrowCharge As String
        Dim Description As String
        Dim PropertyID As Integer
        Dim WOID As Integer
        Dim MCName As Object
        Dim eUrl As String
        Dim TimeTaken As Decimal
        Dim Mileage As Integer
        Dim EmailSubject As String
        Dim EmailBody As String
        Dim PropertyAddress As String

        ' Returns an empty string with no output when no property is selected.
        If General.PropertyID = 0 Then Return ""

        Me.Cursor = Cursors.WaitCursor
        PropertyID = BSWorksOrders.Current("PropertyID")
        MCName = BSWorksOrders.Current("MCPropertyName")
        PropertyAddress = VS.GetPropertyAddress(Username, Password, UserID, PropertyID, False)
        StartDate = Format(BSWorksOrders.Current("DateFrom"), "MMM dd, yyyy")
        EndDate = Format(BSWorksOrders.Current("DateTo"), "MMM dd, yyyy")
        WOComments = BSWorksOrders.Current("Comments")
        WOMCComments = BSWorksOrders.Current("MCComments")
        WOEscrowCharge = BSWorksOrders.Current("WOEscrowCharge")
        Description = BSWorksOrders.Current("Subject")
        Mileage = BSWorksOrders.Current("WOMileage")
        TimeTaken = BSWorksOrders.Current("WOTimeTaken")
        WOID = BSWorksOrders.Current("ID")
        CleanerContactID = BSWorksOrders.Current("CleanerContactID")

        ' Uses the grid's display text for the contact column, which is the shown name rather than
        ' the raw ID. A blank name becomes "Unallocated".
        CleanerAllocated = GridViewWorksOrders.GetRowCellDisplayText(GridViewWorksOrders.FocusedRowHandle, "CleanerContactID").Trim
        If CleanerAllocated = "" Then CleanerAllocated = "Unallocated"

        WOStatus = ""
        ' IsComplete has three states. DBNull gives Pending, True gives Complete and False gives
        ' In Progress. The DBNull test must come first, because converting DBNull to Boolean would
        ' throw.
        If BSWorksOrders.Current("IsComplete") Is DBNull.Value Then
            WOStatus = "Status: Pending"
        Else
            If BSWorksOrders.Current("IsComplete") Then
                WOStatus = "Status: Complete"
            Else
                WOStatus = "Status: In Progress"
            End If
        End If


        ' The plain-text body returns early and never creates the report. HTML email falls through
        ' to the report branch below.
        If EmailWO And PlainText Then

            EmailBody = ""
            EmailBody = EmailBody & "Work Order ID: " & CStr(WOID) & vbNewLine
            ' The contact ID suffix appears only for IDs above 1. For example, ID 7 gives
            ' "(Contact ID=7)", while ID 0 or 1 gives no suffix.
            EmailBody = EmailBody & "Allocated to: " & CleanerAllocated & " " & If(CleanerContactID > 1, "(Contact ID=" & CStr(CleanerContactID) & ")", "") & vbNewLine & vbNewLine
            EmailBody = EmailBody & "Start / Due Date: " & StartDate & vbCr
            EmailBody = EmailBody & "End Date: " & EndDate & vbNewLine & vbNewLine
            EmailBody = EmailBody & "Property: " & MCName & " (ID=" & PropertyID & ")" & vbNewLine & vbNewLine
            EmailBody = EmailBody & PropertyAddress & vbNewLine & vbNewLine
            EmailBody = EmailBody & WOStatus & vbNewLine & vbNewLine
            ' Val turns the stored charge text into a number, and "#.00" keeps two decimals. For
            ' example, "12.5" gives 12.50 and "0" gives .00, because # prints no leading zero.
            ' Text that Val cannot read counts as 0.
            EmailBody = EmailBody & "Charge to owner: " & Format(Val(WOEscrowCharge), "#.00") & vbNewLine
            EmailBody = EmailBody & "Mileage: " & Mileage & vbCr
            EmailBody = EmailBody & "Time taken: " & TimeTaken & vbNewLine & vbNewLine
            EmailBody = EmailBody & "Description" & vbNewLine & "-----------" & vbNewLine
            EmailBody = EmailBody & Description & vbNewLine & vbNewLine
            EmailBody = EmailBody & "Owner Comments" & vbNewLine & "--------------" & vbNewLine
            EmailBody = EmailBody & WOComments & vbNewLine & vbNewLine
            EmailBody = EmailBody & "MC Comments" & vbNewLine & "-----------" & vbNewLine
            EmailBody = EmailBody & WOMCComments & vbNewLine & vbNewLine

            ' TWILIO
            If eUser.TwilioSettings.Active Then
                ' The phone-update line is added only when the Twilio settings are active. The
                ' report branch below applies the same rule.
                EmailBody = EmailBody & "To update the status of this Work Order, call " & FormatTwilioPhoneNumberToFriendly(eUser.TwilioSettings.StaffPhoneNumber) & " then follow the instructions."
            End If

            Return EmailBody
        End If

        ' Every label of SingleWorksOrderReport is set in code from the values gathered above, so
        ' the report has no data source of its own.
        eUrl = VS.GetMCLogoURL(UserID)
        Dim rpt As New SingleWorksOrderReport
        rpt.picLogo.ImageUrl = eUrl
        rpt.txtProperty.Text = MCName

        rpt.lblPropertyID.Text = "Property ID: " & PropertyID
        rpt.txtHeaderText.Text = PropertyAddress
        rpt.txtAllocatedTo.Text = "Allocated to: " & CleanerAllocated & " " & If(CleanerContactID > 1, "(Contact ID=" & CStr(CleanerContactID) & ")", "")
        If eUser.TwilioSettings.Active Then
            rpt.lblPhoneInstructions.Text = "To update the status of this Work Order, call " & FormatTwilioPhoneNumberToFriendly(eUser.TwilioSettings.StaffPhoneNumber) & " then follow the instructions."
        Else
            rpt.lblPhoneInstructions.Text = ""
        End If
        rpt.txtStartDate.Text = StartDate
        rpt.txtEndDate.Text = EndDate
        rpt.txtOwnerComments.Text = WOComments
        rpt.txtMCComments.Text = WOMCComments
        rpt.txtCharge.Text = WOEscrowCharge
        rpt.txtStatus.Text = WOStatus

        rpt.txtDescription.Text = Description
        rpt.txtMileage.Text = Mileage
        rpt.txtTimeTaken.Text = TimeTaken
        rpt.txtID.Text = WOID

        Me.Cursor = Cursors.Default
        ' The preview dialog is modal, so Dispose runs only after the user closes it.
        If EmailWO = False Then
            rpt.ShowRibbonPreviewDialog()
            rpt.Dispose()
            Return ""
        Else
            ' The report is written to wo.html and read back to get the HTML as a string. The same
            ' file is overwritten on each call. ApplicationDataFolder is joined by plain
            ' concatenation, so it must end with a path separator.
            rpt.ExportToHtml(ApplicationDataFolder & "wo.html")
            Dim tc As String = My.Computer.FileSystem.ReadAllText(ApplicationDataFolder & "wo.html")
            Return tc
        End If

    End Function

    ''' <summary>
    ''' Sends the current order by email. The radio choice picks a plain or HTML body from
    ''' PrintSelected. Any exception resets the cursor, closes the popup and is shown as a message
    ''' instead of escaping the handler.
    ''' </summary>
    Private Sub btnEmailWO_Click(sender As System.Object, e As System.EventArgs) Handles btnEmailWO.Click

        Try

            If BSWorksOrders.Position >= 0 Then

                Dim ErrorMessage As String
                Dim tc As String

                Me.Cursor = Cursors.WaitCursor
                Me.Cursor = Cursors.WaitCursor
                tc = PrintSelected(True, radPlaintext.EditValue)

                Me.Cursor = Cursors.WaitCursor
                ' Passes the inverse of the plain-text choice next to the body built for that
                ' choice, so the two always agree. The last argument is the copy-to-self checkbox.
                ErrorMessage = VS.SendWOEmail(Username, Password, UserID, BSWorksOrders.Current("ID"), Not radPlaintext.EditValue, tc, ckCopyToSelf.Checked)
                Me.Cursor = Cursors.Default
                ' The popup is closed before the result message so the dialog is not hidden behind
                ' it.
                popupBtnEmailWO.HideDropDown()
                If ErrorMessage <> "" Then
                    MsgBoxDX(ErrorMessage, "Error sending email", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MsgBoxDX("Work order email sent", "Email sent", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            popupBtnEmailWO.HideDropDown()
            MsgBoxDX(ex.Message, "Error sending email", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Re-checks the email button each time the current row changes.
    ''' </summary>
    Private Sub BSWorksOrders_CurrentChanged(sender As System.Object, e As System.EventArgs) Handles BSWorksOrders.CurrentChanged
        HideShowEmailWOOption()
    End Sub

    ''' <summary>
    ''' Enables the email popup button only outside owner mode, with a current row, and when a
    ''' contact above 1 is allocated. ContactID lets a caller test a new value before the row holds
    ''' it.
    ''' </summary>
    Sub HideShowEmailWOOption(Optional ContactID As Integer = 0)

        ' Commits any pending edit so Current reflects the value in the editor.
        BSWorksOrders.EndEdit()

        If OwnerMode Then
            popupBtnEmailWO.Enabled = False
            Exit Sub
        End If

        If BSWorksOrders.Position < 0 Then
            popupBtnEmailWO.Enabled = False
            Exit Sub
        End If

        ' Either source enables the button. For example, a row contact of 1 with ContactID 5
        ' enables it, while 0 and 0 disables it.
        If BSWorksOrders.Current("CleanerContactID") > 1 Or ContactID > 1 Then
            popupBtnEmailWO.Enabled = True
            popupBtnEmailWO.Refresh()
        Else
            popupBtnEmailWO.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Disabling the button after a reload marks the filters as applied until a filter control
    ''' enables it again.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        GetWorksOrders()
        btnRefresh.Enabled = False
    End Sub

    ''' <summary>
    ''' A single handler for the checkbox and both date clicks marks the list as out of date,
    ''' because these controls change which orders a reload returns.
    ''' </summary>
    Private Sub ckShowComplete_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckShowComplete.CheckedChanged, dteStart.Click, dteEnd.Click
        btnRefresh.Enabled = True
    End Sub

    Private Sub dteStart_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles dteStart.EditValueChanged
        ' Stops the end date from being set earlier than the start date.
        dteEnd.Properties.MinValue = dteStart.EditValue
    End Sub

    Private Sub popupWOChanges_Popup(sender As System.Object, e As System.EventArgs) Handles popupWOChanges.Popup

        If BSWorksOrders.Position < 0 Then Exit Sub

        Try
            Dim ds As System.Data.DataSet
            Me.Cursor = Cursors.WaitCursor
            ' Loads the change history for the current order each time the popup opens and binds
            ' the first returned table to the tracking grid.
            ds = VS.GetWOAudit(Username, Password, UserID, 0, 0, Date.Now, Date.Now, 0, True, True, True, BSWorksOrders.Current("ID"))
            GridWOTracking.DataSource = ds.Tables(0)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the summary list from the whole dsWorksOrders set and narrows it with the grid's
    ''' active filter, so the report shows the same rows as the grid.
    ''' </summary>
    Private Sub btnViewWOSummaryList_Click(sender As System.Object, e As System.EventArgs) Handles btnViewWOSummaryList.Click

        btnWOSummaryList.HideDropDown()
        Try
            Me.Cursor = Cursors.WaitCursor
            SaveWorksOrders()

            Dim rpt As New WorksOrderList
            rpt.DataSource = dsWorksOrders
            rpt.FilterString = GridViewWorksOrders.ActiveFilterString

            rpt.txtMCName.Text = eUser.MCCompanyName

            If eUser.TwilioSettings.Active Then
                rpt.lblPhoneInstructions.Text = "To update the status of a Work Order, call " & FormatTwilioPhoneNumberToFriendly(eUser.TwilioSettings.StaffPhoneNumber) & " then follow the instructions."
            Else
                rpt.lblPhoneInstructions.Text = ""
            End If

            Dim StartDate As String
            Dim EndDate As String
            StartDate = Format(dteStart.EditValue, "MMM dd, yyyy")
            EndDate = Format(dteEnd.EditValue, "MMM dd, yyyy")

            ' Choice 0 removes the group band and prints an ungrouped list. Any other choice shows
            ' the property grouping.
            If radSortWOSummary.EditValue = 0 Then
                Dim groupBand As Band = rpt.Bands.GetBandByType(GetType(DevExpress.XtraReports.UI.GroupBand))
                rpt.Bands.Remove(groupBand)
            Else
                rpt.PropertyGroup.Visible = True
            End If

            ' The subtitle follows the show-complete checkbox, because that checkbox decides
            ' whether finished orders were loaded.
            If ckShowComplete.Checked Then
                rpt.txtSubTitle.Text = "All Works Orders from " & StartDate & " to " & EndDate
            Else
                rpt.txtSubTitle.Text = "Open Works Orders from " & StartDate & " to " & EndDate
            End If

            Me.Cursor = Cursors.Default
            rpt.ShowRibbonPreviewDialog()
            rpt.Dispose()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error reading data: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try



    End Sub

    Private Sub btnCancelViewWOSummary_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelViewWOSummary.Click
        btnWOSummaryList.HideDropDown()
    End Sub

    ''' <summary>
    ''' Builds the markup summary with the same save, data source and filter steps as the summary
    ''' list, but with no grouping choice and no phone line.
    ''' </summary>
    Private Sub btnPrintMarkups_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintMarkups.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            SaveWorksOrders()

            Dim rpt As New WorksOrderMarkupSummary
            rpt.DataSource = dsWorksOrders
            rpt.FilterString = GridViewWorksOrders.ActiveFilterString

            rpt.txtMCName.Text = eUser.MCCompanyName

            Dim StartDate As String
            Dim EndDate As String
            StartDate = Format(dteStart.EditValue, "MMM dd, yyyy")
            EndDate = Format(dteEnd.EditValue, "MMM dd, yyyy")
            If ckShowComplete.Checked Then
                rpt.txtSubTitle.Text = "All Work Orders from " & StartDate & " to " & EndDate
            Else
                rpt.txtSubTitle.Text = "Open Works Orders from " & StartDate & " to " & EndDate
            End If

            Me.Cursor = Cursors.Default
            rpt.ShowRibbonPreviewDialog()
            rpt.Dispose()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error reading data: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub cmbStatus_CustomDisplayText(sender As System.Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles cmbStatus.CustomDisplayText
        ' Blanks the status editor's display text, so its box shows no text whatever value is
        ' selected.
        e.DisplayText = ""
    End Sub

    Private Sub btnWOSummaryList_Click(sender As Object, e As EventArgs) Handles btnWOSummaryList.Click

    End Sub

    ''' <summary>
    ''' Saves pending edits when the email popup opens, before any send reads the row.
    ''' </summary>
    Private Sub popupBtnEmailWO_Click(sender As Object, e As EventArgs) Handles popupBtnEmailWO.Click
        SaveWorksOrders()
    End Sub

    ''' <summary>
    ''' When the no-charge box is checked in the grid, this handler sets the charge cell on the
    ''' focused row to 0.
    ''' </summary>
    Private Sub GridViewWorksOrders_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridViewWorksOrders.ValidatingEditor
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
        If View.FocusedColumn.FieldName = "WONoCharge" Then
            If Convert.ToBoolean(e.Value) = True Then
                GridViewWorksOrders.SetRowCellValue(View.FocusedRowHandle, WOEscrowCharge, 0)
            End If
        End If

    End Sub

    Private Sub gleStaff_EditValueChanged(sender As Object, e As EventArgs) Handles gleStaff.EditValueChanged
    End Sub

    ''' <summary>
    ''' The changing event passes the new staff value before it is stored, so the email button
    ''' updates at once. Values that cannot convert to an integer are ignored.
    ''' </summary>
    Private Sub gleStaff_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles gleStaff.EditValueChanging
        Try
            If e.NewValue Is Nothing = False Then
                HideShowEmailWOOption(CInt(e.NewValue))
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnTrackChanges_Click(sender As System.Object, e As System.EventArgs) Handles btnTrackChanges.Click

    End Sub

    Private Sub GridWorksOrders_Click(sender As System.Object, e As System.EventArgs) Handles GridWorksOrders.Click

    End Sub

    Private Sub btnPrintGrid_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintGrid.Click
        ' Prints the grid as currently displayed, with its filter, sort and columns, rather than
        ' through a report.
        GridViewWorksOrders.ShowRibbonPrintPreview()
    End Sub

End Class
