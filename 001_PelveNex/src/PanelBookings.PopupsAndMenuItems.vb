' Handles the booking panel's context menus and toolbar buttons. Each one turns the row currently
' selected in the BSBookings binding source into menu states, modal dialogs or a server-side
' delete. Almost every handler first checks BSBookings.Position, because a negative position means
' no row is selected and Current must not be read. Menu states depend on the eUser.MC flag and on
' the row's OwnerBooking and Cancelled values. Deleting requires an already cancelled booking, and
' a successful delete or a refresh reloads the list through GetBookings(True).
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraScheduler.Native
Imports DevExpress.XtraEditors.Repository

Partial Public Class PanelBookings
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Recomputes every booking menu item's enabled state each time the menu opens, so the menu
    ''' reflects the row selected at that moment. With no selection, the caption is generic and the
    ''' items that need a booking are disabled.
    ''' </summary>
    Private Sub popupMoveBooking_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles popupMoveBooking.Popup
        If BSBookings.Position < 0 Then
            popupMoveBooking.MenuCaption = "Booking Menu"
            mnuCancelBooking.Enabled = False
            mnuMoveBooking.Enabled = False
            mnuPrintBooking.Enabled = False
            mnuSendConfirmation.Enabled = False
            mnuViewRatesAndExtras.Enabled = False
            mnuCreditCardPaymentLink.Enabled = False
            mnuBookingActionHistory.Enabled = False
        Else

            ' The caption joins the row's ID and Name; for example, ID 812 and Name Smith give
            ' "Booking 812: Smith".
            popupMoveBooking.MenuCaption = "Booking " & BSBookings.Current.Item("ID") & ": " & BSBookings.Current.Item("Name")
            mnuCancelBooking.Enabled = True
            mnuMoveBooking.Enabled = True
            mnuPrintBooking.Enabled = True
            mnuSendConfirmation.Enabled = True
            mnuViewRatesAndExtras.Enabled = True
            mnuCreditCardPaymentLink.Enabled = True
            mnuBookingActionHistory.Enabled = True
            ' When MC is false, a row whose OwnerBooking is 0 loses almost every item. Other rows,
            ' and all rows when MC is true, enable send, cancel and move only while Cancelled is
            ' 0.
            If Not eUser.MC Then
                If BSBookings.Current.Item("OwnerBooking") = 0 Then
                    mnuViewRatesAndExtras.Enabled = False
                    mnuSendConfirmation.Enabled = False
                    mnuCancelBooking.Enabled = False
                    mnuMoveBooking.Enabled = False
                    mnuCreditCardPaymentLink.Enabled = False
                    mnuBookingActionHistory.Enabled = False
                Else
                    mnuViewRatesAndExtras.Enabled = True
                    mnuSendConfirmation.Enabled = CBool(If(BSBookings.Current.Item("Cancelled") = 0, True, False))
                    mnuCancelBooking.Enabled = CBool(If(BSBookings.Current.Item("Cancelled") = 0, True, False))
                    mnuMoveBooking.Enabled = CBool(If(BSBookings.Current.Item("Cancelled") = 0, True, False))
                    mnuCreditCardPaymentLink.Enabled = True
                    mnuBookingActionHistory.Enabled = True
                    ' In this case only, the confirmation recipient option is forced to 1 and
                    ' locked; the other branches leave it unchanged.
                    radOwnerOrGuestConfirmation.EditValue = 1
                    radOwnerOrGuestConfirmation.Enabled = False
                End If
            Else
                ' The credit card payment link is not touched here, so it keeps the True set
                ' above.
                mnuViewRatesAndExtras.Enabled = True
                mnuSendConfirmation.Enabled = CBool(If(BSBookings.Current.Item("Cancelled") = 0, True, False))
                mnuCancelBooking.Enabled = CBool(If(BSBookings.Current.Item("Cancelled") = 0, True, False))
                mnuMoveBooking.Enabled = CBool(If(BSBookings.Current.Item("Cancelled") = 0, True, False))
                mnuBookingActionHistory.Enabled = True
            End If

            ' Booking history follows the same OwnerBooking rule. Both operands of And are
            ' evaluated, which is fine because this point is reached only with a row selected.
            If Not eUser.MC And BSBookings.Current.Item("OwnerBooking") = 0 Then
                mnuBookingHistory.Enabled = False
            Else
                mnuBookingHistory.Enabled = True
            End If

            ' Delete is the reverse of cancel and move: it is offered only for cancelled bookings.
            ' The delete handler repeats this check.
            If BSBookings.Current.Item("Cancelled") = 0 Then
                mnuDeleteBooking.Enabled = False
            Else
                mnuDeleteBooking.Enabled = True
            End If
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefresh.Click
        Me.GetBookings(True)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        SendConfirmation(True)
    End Sub

    Private Sub btnViewAmountToOwner_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnViewAmountToOwner.Click
        ' Acts only when MC is false, a row is selected and the owner-amount setting allows it;
        ' otherwise the click does nothing.
        If Not eUser.MC And BSBookings.Position >= 0 And eUser.AllowOwnersToSeeOwnerBookingAmount Then
            Select Case CInt(BSBookings.Current.Item("BookingCategory"))
                Case 43 'Owner booking
                    'Do Nothing
                Case Else
                    ' The summary form is never shown. It is created only to read OwnerAmount for
                    ' this booking ID and is then disposed. The amount is shown with two decimals,
                    ' so 125.5 appears as "125.50".
                    Dim fTotalBookingSummary = New frmTotalBookingSummary
                    fTotalBookingSummary.BookingID = BSBookings.Current.Item("ID")
                    Dim dOwnerCharge As Decimal = fTotalBookingSummary.OwnerAmount
                    fTotalBookingSummary.Dispose()
                    General.MsgBoxDX("Amount to owner = " & dOwnerCharge.ToString("0.00"), "Amount to Owner", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        End If
    End Sub

    Private Sub mnuBookingActionHistory_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuBookingActionHistory.ItemClick
        If BSBookings.Position >= 0 Then
            ' The booking ID goes to the constructor, and the dialog is disposed once it closes.
            Dim fBookingActions = New frmBookingActions(BSBookings.Current.Item("ID"))
            fBookingActions.ShowDialog()
            fBookingActions.Dispose()
        End If
    End Sub

    Private Sub popupAddClean_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles popupAddClean.Popup
        ' Closes the add-clean menu as soon as it opens when no booking is selected.
        If BSBookings.Position < 0 Then popupAddClean.HidePopup()
    End Sub

    Private Sub btnUpdateDates_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUpdateDates.Click
        If BSBookings.Position >= 0 Then
            ' Using disposes the dialog on every way out, including the early Exit Sub in demo
            ' mode.
            Using fEditDates As New frmEditDates
            fEditDates.BookingID = BSBookings.Current.Item("ID")
            fEditDates.Arrive = BSBookings.Current.Item("DateFrom")
            fEditDates.Depart = BSBookings.Current.Item("DateTo")
            fEditDates.GuestName = BSBookings.Current.Item("Name")
            Dim dr As DialogResult = fEditDates.ShowDialog

            ' In demo mode the dialog still opens, but the selected row is never changed.
            If DemoMode Then Exit Sub
            If dr = Windows.Forms.DialogResult.OK Then
                ' New dates are copied back only when the dialog returns OK and reports
                ' availability. CalcNights then recomputes the nights from the updated row.
                If fEditDates.HasAvailability = True Then
                    BSBookings.Current.Item("DateFrom") = fEditDates.Arrive
                    BSBookings.Current.Item("DateTo") = fEditDates.Depart
                    CalcNights()
                End If
            End If
            End Using
        End If
    End Sub

    Private Sub mnuViewUploadedImages_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuViewUploadedImages.ItemClick
        If BSBookings.Position >= 0 Then
            Dim fViewUploadedImages = New frmViewUploadedPhotos
            fViewUploadedImages.BookingID = BSBookings.Current.Item("ID")
            fViewUploadedImages.GuestName = BSBookings.Current.Item("Name")
            ' Images are loaded before the dialog is shown, so it opens already populated.
            fViewUploadedImages.GetUploadedImages()
            fViewUploadedImages.ShowDialog()
            fViewUploadedImages.Dispose()
        End If
    End Sub

    Private Sub mnuDeleteBooking_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuDeleteBooking.ItemClick
        If BSBookings.Position < 0 Then Exit Sub
        ' A booking that is not cancelled is refused here, whatever state the menu item was in.
        If BSBookings.Current.Item("Cancelled") = 0 Then
            MsgBoxDX("You must cancel the booking before you can delete it", "Please cancel booking first", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            If MsgBoxDX("This will completely remove the booking from the database. You will be charged a fee if you later request this booking to be restored from the Cylavio database backup." & vbNewLine & vbNewLine & "Are you sure you want to remove this booking?", "Delete booking", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                Try
                    Me.Cursor = Cursors.WaitCursor
                    ' The service is called with the current credentials, user, booking ID and
                    ' property. An empty string means success and triggers a full reload; any
                    ' other text is shown as the error message.
                    Dim sOutcome As String = VS.DeleteBooking(PelveNex.General.Username, PelveNex.General.Password, PelveNex.General.UserID, BSBookings.Current.Item("ID"), General.PropertyID)
                    Me.Cursor = Cursors.Default
                    If sOutcome = "" Then
                        Me.GetBookings(True)
                    Else
                        MsgBoxDX("Error deleting booking: " & sOutcome, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                Catch ex As Exception
                    ' The cursor is reset here as well, because an exception thrown by the service
                    ' call skips the reset in the Try block.
                    Me.Cursor = Cursors.Default
                    MsgBoxDX("Error deleting booking: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        End If

    End Sub
    Private Sub AddBooking1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddBooking1.Load

    End Sub

    Private Sub popupGuestBookingConfirmation_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles popupGuestBookingConfirmation.Paint

    End Sub
End Class
