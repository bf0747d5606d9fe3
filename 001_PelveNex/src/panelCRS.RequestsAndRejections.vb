' Handles the administration and request screens for Cylavio bookings on the panelCRS control:
' saving edited booking rows and email templates, confirming or rejecting a booking, notifying
' subscribers, and letting a user request a booking in an available property. Each server action
' goes through VS with Username, Password and UserID, and then reads the reply. A string reply
' counts as success only when it is empty, and an integer reply counts as failure when it is 0.
' Edits are collected in binding sources and datasets and sent as change sets, and after a confirm
' or reject the admin list is reloaded with GetCylavioBookingsAdmin(False). PD holds the most
' recent property-details result, and both the details panel and printing read from it.
Imports PelveNex.CylavioWS
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraTab

Partial Public Class panelCRS
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub SaveCylavioBookingsList()
        ' Demo mode and the two listed user IDs leave before anything is saved, so the
        ' SaveEmailTemplates call at the end is skipped for them as well.
        If DemoMode Or eUser.ID = 15426 Or eUser.ID = 18270 Then Exit Sub

        ' EndEdit pushes any edit still pending in the bound controls into the dataset, so that
        ' HasChanges and GetChanges include it.
        BSAdminCylavioBookings.EndEdit()
        If dsAdminCylavioBookings.HasChanges Then
            Try
                Me.Cursor = Cursors.WaitCursor
                Status("Saving Cylavio Bookings")
                ' Only the changed rows from GetChanges are sent, not the whole table.
                Dim save As String = VS.SaveCylavioBookingsList(Username, Password, UserID, dsAdminCylavioBookings.GetChanges)
                Me.Cursor = Cursors.Default
                If save = "" Then
                    ' Changes are accepted only after an empty reply. On an error reply or an
                    ' exception they stay pending, and the next save sends them again.
                    dsAdminCylavioBookings.AcceptChanges()
                    Status("Cylavio Bookings Saved")
                Else
                    Status("")
                    MsgBoxDX("Error saving bookings: " & save, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                Status("")
                MsgBoxDX("Error saving bookings: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
        ' Runs whether or not the bookings save worked, so one call saves both the bookings and
        ' the templates.
        SaveEmailTemplates()
    End Sub

    Private Sub btnNotifyMCs_Click(sender As Object, e As EventArgs) Handles btnNotifyMCs.Click
        ' Answering No cancels. Closing the dialog any other way still sends the email, because
        ' only No is checked.
        If MsgBoxDX("This will email notification to all subscribing MC's that there are new bookings available." & vbCrLf & vbCrLf & "Are you sure you would like to send the email?", "Notify MC's", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim ret = VS.CRSNotifyMCsOfNewBookings(Username, Password, UserID)
            Me.Cursor = Cursors.Default
            If ret = "" Then
                Status("MC Notification Email Sent")
            Else
                MsgBoxDX("Error sending notification: " & ret, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error sending notification: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnConfirmBooking_Click(sender As Object, e As EventArgs) Handles btnConfirmBooking.Click
        ' A position below 0 means the admin list has no current row, so there is no ID to send.
        If BSAdminCylavioBookings.Position < 0 Then Exit Sub
        If DemoMode Then Exit Sub

        If MsgBoxDX("This will confirm the selected booking in the property requested. Are you sure you would like to do this?", "Confirm Booking", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Try
            Me.Cursor = Cursors.WaitCursor
            ' The server is sent only the booking ID. The choice of property is taken from what is
            ' already stored for that booking.
            Dim ret = VS.CRSConfirmBooking(Username, Password, UserID, BSAdminCylavioBookings.Current("ID"))
            Me.Cursor = Cursors.Default
            If ret = "" Then
                MsgBoxDX("Booking confirmed and email sent to MC.", "Booking Confirmed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloads the admin list so the confirmed state shown comes from the server.
                GetCylavioBookingsAdmin(False)
            Else
                MsgBoxDX("Could not confirm this booking: " & ret, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Could not confirm this booking: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Templates are reloaded each time their tab is opened. GetEmailTemplates replaces
    ''' dsEmailTemplates, so template edits not saved before leaving the tab are lost.
    ''' </summary>
    Private Sub tabAdminTabs_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles tabAdminTabs.SelectedPageChanged
        If tabAdminTabs.SelectedTabPage Is tbEmailTemplates Then
            GetEmailTemplates()
            ' Pasting into the rich editor is allowed only while the templates tab is showing, and
            ' is turned off on every other tab.
            reEmailTemplates.Options.Behavior.Paste = DevExpress.XtraRichEdit.DocumentCapability.Default
        Else
            reEmailTemplates.Options.Behavior.Paste = DevExpress.XtraRichEdit.DocumentCapability.Disabled
        End If
    End Sub

    Public Sub GetEmailTemplates()
        Try
            Me.Cursor = Cursors.WaitCursor
            dsEmailTemplates = VS.GetCRSEmailTemplates(Username, Password, UserID)
            ' The templates form the first table of the returned dataset. Both editors bind to
            ' BSEmailTemplates, so moving between rows changes the subject and the HTML together.
            BSEmailTemplates.DataSource = dsEmailTemplates.Tables(0)
            ' Bindings are cleared before being added again, because WinForms throws if the same
            ' property is bound twice, and this method runs on every visit to the tab.
            reEmailTemplates.DataBindings.Clear()
            reEmailTemplates.DataBindings.Add("HtmlText", BSEmailTemplates, "HTML")
            txtEmailTemplateSubject.DataBindings.Clear()
            txtEmailTemplateSubject.DataBindings.Add("EditValue", BSEmailTemplates, "Subject")
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting email templates: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub SaveEmailTemplates()
        If DemoMode Then Exit Sub

        ' Commits the current edit from the subject box and the rich editor, so HasChanges sees
        ' it.
        BSEmailTemplates.EndEdit()
        ' Needs GetEmailTemplates to have filled dsEmailTemplates first, since this reads it
        ' directly.
        If dsEmailTemplates.HasChanges Then
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim save As String = VS.SaveCRSEmailTemplates(Username, Password, UserID, dsEmailTemplates.GetChanges)
                Me.Cursor = Cursors.Default
                If save = "" Then
                    dsEmailTemplates.AcceptChanges()
                    Status("Templates Saved")
                Else
                    MsgBoxDX("Error saving email templates: " & save, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error saving email templates: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub btnRequestBooking_Click(sender As Object, e As EventArgs) Handles btnRequestBooking.Click
        MCRequestBooking()
    End Sub

    Public Sub MCRequestBooking()
        ' Both a booking and a property must be selected, or nothing happens.
        If BSCylavioBookings.Position >= 0 And BSAvailableProperties.Position >= 0 Then

            Dim MCPropertyName As String
            Dim POfferID As Integer

            ' A property whose Available value is 0 is refused here too, as a second check beside
            ' the button being disabled in BSAvailableProperties_CurrentChanged.
            If BSAvailableProperties.Current("Available") = 0 Then Exit Sub

            Dim Arrive As String
            Dim Depart As String
            Dim CRSID As Integer = BSCylavioBookings.Current("ID")
            Dim CRSRef As String = BSCylavioBookings.Current("Ref")
            Dim GuestName As String = BSCylavioBookings.Current("GuestName")
            ' A date turns into text such as "Mar 05, 2024 (Tue)" for the summary in the dialog.
            Arrive = Format(BSCylavioBookings.Current("ArrivalDate"), "MMM dd, yyyy (ddd)")
            Depart = Format(BSCylavioBookings.Current("DepartureDate"), "MMM dd, yyyy (ddd)")

            MCPropertyName = BSAvailableProperties.Current("MCPropertyName")
            POfferID = BSAvailableProperties.Current("ID")

            Dim MaintextOutput As String

            MaintextOutput = "You have requested that the selected booking be placed in your selected property as below:" & vbCrLf & vbCrLf
            MaintextOutput &= "Guest Name: " & GuestName & vbCrLf
            MaintextOutput &= "Arrival Date: " & Arrive & vbCrLf
            MaintextOutput &= "Departure Date: " & Depart & vbCrLf & vbCrLf

            ' The property is shown by name with its offer ID in brackets, for example "Lake House
            ' (42)".
            MaintextOutput &= "To be placed in your property: " & MCPropertyName & " (" & POfferID & ")" & vbCrLf & vbCrLf

            MaintextOutput &= "To confirm your request, press 'OK'. Once this has been submitted, the booking will be placed in this property and confirmed by CRS within approximately 24 hours." & vbCrLf & vbCrLf

            Dim f As New frmCRSMCRequestBooking
            f.lblMaintext.Text = MaintextOutput
            ' The terms page is chosen by the Supplier value of the selected booking.
            f.webTerms.Navigate("http://www.rentalsupplier.example/crs/terms.aspx?s=" & BSCylavioBookings.Current("Supplier"))

            ' Only OK sends the request. Cancel or closing the dialog leaves without calling the
            ' server.
            If f.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

            Try
                Me.Cursor = Cursors.WaitCursor
                ' Sends both UserID and the access-control user ID of eUser, along with the
                ' booking ID and the property offer ID.
                Dim NewID = VS.MCRequestCRSBooking(Username, Password, UserID, eUser.AccessControl.UserID, CRSID, POfferID)
                Me.Cursor = Cursors.Default
                ' A returned ID of 0 means the request failed, and any other value is the new
                ' booking ID shown to the user.
                If NewID = 0 Then
                    MsgBoxDX("There was an error requesting this booking. Please refresh your screen then try again.", "Error requesting booking", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MsgBoxDX("This booking has been successfully requested." & vbCrLf & vbCrLf & "Your new booking ID is " & NewID & "." & vbCrLf & vbCrLf & "You will be notified within approx 24 hours once this has been confirmed by CRS.", "Booking requested", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Refreshes the bookings list so the requested booking shows its new state.
                    GetCylavioBookings()
                    Exit Sub
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("There was an error requesting this booking. Please refresh your screen then try again." & vbCrLf & ex.Message, "Error requesting booking", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub BSAvailableProperties_CurrentChanged(sender As Object, e As EventArgs) Handles BSAvailableProperties.CurrentChanged
        If BSAvailableProperties.Position >= 0 Then
            ' The request button is enabled only when Available is exactly -1. A value of 0, or
            ' any other value, disables it, and so does having no current row.
            If BSAvailableProperties.Current("Available") = -1 Then
                btnRequestBooking.Enabled = True
            Else
                btnRequestBooking.Enabled = False
            End If
        Else
            btnRequestBooking.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Changing the selected booking empties the available-properties table, so a property listed
    ''' for the earlier booking cannot be requested for the new one. Any exception while clearing is
    ''' ignored.
    ''' </summary>
    Private Sub BSCylavioBookings_CurrentChanged(sender As Object, e As EventArgs) Handles BSCylavioBookings.CurrentChanged
        Try
            If GetAvailableProperties.ReturnDS IsNot Nothing Then
                If GetAvailableProperties.ReturnDS.Tables.Count > 0 Then GetAvailableProperties.ReturnDS.Tables(0).Rows.Clear()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub radFilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles radFilter.SelectedIndexChanged
        ' 0 shows every row, 1 shows rows with no property (PropertyID 0), 2 shows rows with a
        ' property that are not confirmed, and 3 shows confirmed rows.
        Select Case radFilter.EditValue
            Case 0
                BSAdminCylavioBookings.Filter = ""
            Case 1
                BSAdminCylavioBookings.Filter = "PropertyID=0"
            Case 2
                BSAdminCylavioBookings.Filter = "PropertyID>0 and Confirmed=0"
            Case 3
                BSAdminCylavioBookings.Filter = "confirmed<>0"
        End Select
    End Sub

    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewCRSAdminBookings.CustomColumnDisplayText
        If e.Column Is colPropertyID Then
            ' A PropertyID of 0 shows as a blank cell instead of "0", which matches the filter's
            ' meaning of no property.
            If e.Value = 0 Then e.DisplayText = ""
        End If
    End Sub

    Private Sub btnRejectBooking_Click(sender As Object, e As EventArgs) Handles btnRejectBooking.Click
        ' Closes the reason drop-down first, so it does not stay open while message boxes are
        ' shown.
        btnDropDownRejectBooking.HideDropDown()
        If BSAdminCylavioBookings.Position < 0 Then Exit Sub
        If DemoMode Then Exit Sub

        Dim Q As String
        ' Only already-confirmed bookings ask for confirmation. Unconfirmed requests are rejected
        ' straight away.
        If BSAdminCylavioBookings.Current("Confirmed") = -1 Then
            Q = "Warning, this booking has already been confirmed. Are you sure you want to de-allocate it from the current property?" & vbCrLf & vbCrLf & "This will remove the booking as a live booking for this MC, and make it available for booking in to another property by any MC."
            If MsgBoxDX(Q, "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            ' The reason is sent trimmed. An empty reason is not blocked here.
            Dim ret = VS.CRSRejectBooking(Username, Password, UserID, BSAdminCylavioBookings.Current("ID"), txtRejectionReason.Text.Trim)
            Me.Cursor = Cursors.Default
            If ret = "" Then
                MsgBoxDX("Booking rejected and email sent to MC.", "Booking Rejected", MessageBoxButtons.OK, MessageBoxIcon.Information)
                GetCylavioBookingsAdmin(False)
            Else
                MsgBoxDX("Could not reject this booking: " & ret, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Could not reject this booking: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnCancelRejectBooking_Click(sender As Object, e As EventArgs) Handles btnCancelRejectBooking.Click
        btnDropDownRejectBooking.HideDropDown()
    End Sub

    Private Sub btnDropDownRejectBooking_Click(sender As Object, e As EventArgs) Handles btnDropDownRejectBooking.Click
        If BSAdminCylavioBookings.Position < 0 Then Exit Sub
        ' The label is set each time the drop-down opens, in red for removing a confirmed booking
        ' and in black for rejecting a request. The reason text is cleared so a previous reason is
        ' not reused.
        If BSAdminCylavioBookings.Current("Confirmed") = -1 Then
            lblReason.ForeColor = Color.Red
            lblReason.Text = "Enter reason for removing confirmed booking"
        Else
            lblReason.ForeColor = Color.Black
            lblReason.Text = "Enter reason for rejecting request"
        End If
        txtRejectionReason.Text = ""
    End Sub

    ''' <summary>
    ''' One handler serves both rate boxes, so profit updates when either one changes.
    ''' </summary>
    Private Sub txtRate_EditValueChanged(sender As Object, e As EventArgs) Handles txtRate.EditValueChanged, txtCRS_Rate.EditValueChanged
        ' Val reads the leading number of each text and gives 0 for an empty box. For example, a
        ' CRS rate of 150 and a rate of 120 give a profit of 30.
        Dim profit As Decimal = Val(txtCRS_Rate.Text) - Val(txtRate.Text)
        txtCRSProfit.Text = profit
    End Sub

    Private Sub GridViewCRSAdminBookings_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridViewCRSAdminBookings.ShowingEditor

    End Sub

    Private Sub btnClosePropertyDetails_Click(sender As Object, e As EventArgs) Handles btnClosePropertyDetails.Click
        Call HidePropertyDetails()
    End Sub

    Public Sub HidePropertyDetails()
        ' Re-enables the grid that ShowPropertyDetails disabled while the details panel was open.
        GridCRSAdminBookings.Enabled = True
        grpPropertyDetails.Visible = False
    End Sub

    Private Sub btnViewPropertyDetails_Click(sender As Object, e As EventArgs) Handles btnViewPropertyDetails.Click
        Call ShowPropertyDetails()
    End Sub

    Public Sub ShowPropertyDetails()

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Uses the ID and PropertyID of the current admin row. If the call fails, PD and the
            ' labels keep their earlier values and the panel is not opened.
            PD = VS.CRSGetAdminPropertyDetails(Username, Password, UserID, BSAdminCylavioBookings.Current("ID"), BSAdminCylavioBookings.Current("PropertyID"))
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting Property Details: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try

        lblMCContact.Text = PD.MCContactName
        lblMCCompany.Text = PD.MCName
        lblMCTelephone.Text = PD.MCTelephone
        lblMCEmail.Text = PD.MCEmail
        lblPropertyName.Text = PD.MCPropertyName
        lblPropertyAddress.Text = PD.VillaAddress
        lblPropertyPhone.Text = PD.VillaPhone
        lblPropertyLBC.Text = PD.LBC
        lblPropertyAC.Text = PD.AC
        lblPropertyGC.Text = PD.GC
        lblPropertyBeds.Text = PD.Beds
        lblPropertyBaths.Text = PD.Bathrooms
        ' Community and PropertyClass are trimmed before display, and the other text fields are
        ' shown as returned.
        lblPropertyCommunity.Text = PD.Community.Trim
        lblPropertyClass.Text = PD.PropertyClass.Trim
        ckPropertyGamesRoom.Checked = PD.GamesRoom
        ckPropertyGasFree.Checked = PD.GasFree
        ckPropertyPool.Checked = PD.Pool
        ckPropertySpa.Checked = PD.Spa

        Dim ImageURL As String
        ' Only the first image is shown. When the list is empty, imgImage keeps whatever it showed
        ' before.
        If PD.dsImageList.Tables(0).Rows.Count > 0 Then
            ' Removes "/front/" from the path, so ".../img/front/a.jpg" becomes ".../img/a.jpg".
            ImageURL = PD.dsImageList.Tables(0).Rows(0).Item("ImageURL").ToString.Replace("/front/", "/")
            imgImage.ImageLocation = ImageURL
        End If

        ' The grid is disabled while the panel is open, so the selected row, and with it the
        ' details shown, cannot change underneath.
        GridCRSAdminBookings.Enabled = False
        grpPropertyDetails.Visible = True

    End Sub

    Private Sub btnPrintProperty_Click(sender As Object, e As EventArgs) Handles btnPrintProperty.Click
        ' Prints from PD, so it prints the property last loaded by ShowPropertyDetails and not
        ' necessarily the row now selected.
        PrintProperty(False, PD)
    End Sub

End Class
