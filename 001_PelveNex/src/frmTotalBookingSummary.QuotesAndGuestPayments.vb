' Handles the quote and guest-payment parts of the booking summary window: converting a quote to a
' booking after an availability check, deleting or emailing a quote, toggling pool heat, preparing
' an owner-account transfer, recalculating commission, and listing, adding, saving and deleting
' guest payments. Most actions call a VS method that returns an empty string on success or
' otherwise text that is shown to the user. A successful payment change reloads the data through
' GetGuestPayments, recomputes totals with CalcPayments and sets BaseRatesUpdated. Guest payments
' live in DSGuestPayments and reach the controls through BSGuestPayments and BSBalanceDue.
' Switching tabs drives loading and saving: selecting the guest payments tab reloads, and
' selecting any other tab saves.
#Region "Imports"

Imports DevExpress.Utils.Menu
Imports System.Math
Imports DevExpress.XtraEditors.Repository
Imports System.ServiceModel
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Web.HttpUtility
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Sparkline
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Editing
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet.Menu
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraRichEdit.Forms
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.API.Native
Imports PelveNex.CylavioWS
Imports Microsoft.Office.Interop
Imports System.Net.Mime
Imports DevExpress.XtraGauges
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports

#End Region

Partial Public Class frmTotalBookingSummary
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarations"

    ''' <summary>
    ''' Returns the ExactAvailability flag from VS.CheckAvailability for the property and date
    ''' range, with both dates passed through ConvertDateKindToUnspecified and the other three
    ''' arguments fixed at 0, 0 and False. If the call throws, the wait cursor stays set, so the
    ''' caller's Catch resets it, as ConvertQuoteToBooking does.
    ''' </summary>
    Function IsAvailability(ByVal AD As Date, ByVal DD As Date, ByVal PropID As Integer) As Boolean
        Dim blnAvailability As Boolean
        Cursor = Cursors.WaitCursor
        blnAvailability = VS.CheckAvailability(PropID, ConvertDateKindToUnspecified(AD), ConvertDateKindToUnspecified(DD), 0, 0, False).ExactAvailability
        Cursor = Cursors.Default
        Return blnAvailability
    End Function

#End Region

#Region "Convert quote to booking"

    ''' <summary>
    ''' The button always asks for confirmation; other callers can pass False to convert without the
    ''' prompt.
    ''' </summary>
    Private Sub btnConvertQuoteToBooking_Click(sender As System.Object, e As System.EventArgs) Handles btnConvertQuoteToBooking.Click
        ConvertQuoteToBooking(True)
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order: availability check, then the DemoMode exit, then saving the
    ''' base rates, then the prompt, then the conversion call. A failed or negative availability
    ''' check ends the method before anything is saved.
    ''' </summary>
    Sub ConvertQuoteToBooking(ByVal ShowConfirmationMessage As Boolean)
        Try
            ' The check uses the form's DateFrom and DateTo. It has its own Try, so an exception
            ' here ends the method and the conversion call is never reached.
            If Not IsAvailability(DateFrom, DateTo, BookingRateDetails.PropertyID) Then
                MsgBoxDX("This property no longer has availability for this booking.", "No availability", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error checking availability: " & ex.Message, "oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try

        If DemoMode Then
            Exit Sub
        End If

        ' This runs before the prompt, so pending rate edits are written even when the user then
        ' answers No or Cancel.
        SaveBaseRates(False)
        Dim strMessage As String = "This will convert the selected quote to a booking. Would you like to proceed?"
        If ShowConfirmationMessage Then
            ' With YesNoCancel, both No and Cancel end the method.
            If MsgBoxDX(strMessage, "Convert to booking?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        End If
        Dim strResult As String
        Try
            ' The same BookingID is passed as the quote ID and is used afterwards to go to the
            ' booking and to raise QuoteConvertedToBooking, so the converted booking is located by
            ' the quote's ID.
            strResult = ConvertQuoteToBooking(BookingRateDetails.PropertyID, BookingID)
            ' An empty string from the service means success. Any other result leaves the window
            ' open and shows the returned text.
            If strResult = "" Then

                ' Outbound bookings skip both view refreshes but still raise the event and close
                ' the window.
                If BRD.BookingType <> eBookingType.OutboundBooking Then

                    ' If the schedule panel exists and is showing, it reloads all bookings.
                    ' Otherwise the main form is switched to this property, its bookings view is
                    ' shown, and the new booking is selected.
                    If pnlMCBookingsSchedule IsNot Nothing AndAlso pnlMCBookingsSchedule.Visible Then
                        pnlMCBookingsSchedule.LoadAllBookings(True)
                    Else
                        frmCylavio.PL.EditValue = BookingRateDetails.PropertyID
                        frmCylavio.ShowBookings()
                        pnlBookings.GotoBooking(BookingID)
                    End If

                End If


                ' The event is raised before Close, so handlers run while this form is still open.
                RaiseEvent QuoteConvertedToBooking(BookingID)
                Me.Close()
            Else
                MsgBoxDX("Error converting to booking: " & strResult, "oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error converting to booking: " & ex.Message, "oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' This overload takes two parameters and declares no return type, so it returns Object, which
    ''' the caller stores in a String. The wait cursor is reset only when the call returns, and the
    ''' caller's Catch covers the exception path.
    ''' </summary>
    Function ConvertQuoteToBooking(ByVal PropID As Integer, ByVal QuoteID As Integer)
        Dim strResult As String
        Cursor = Cursors.WaitCursor
        strResult = VS.ConvertQuoteToBooking(Username, Password, UserID, PropID, QuoteID)
        Cursor = Cursors.Default
        Return strResult
    End Function

#End Region

#Region "Delete quote"

    ''' <summary>
    ''' Does nothing in demo mode or when the window is not showing a quote. It is public, so it can
    ''' be called from outside the form as well as from the button.
    ''' </summary>
    Public Sub DeleteQuote()
        If DemoMode Then
            Exit Sub
        End If
        If Not IsQuote Then Exit Sub
        Dim strMessage As String = "Are you sure you wish to delete this quote?"
        If MsgBoxDX(strMessage, "Delete Quote", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
            ' The window closes and QuoteDeleted is raised only for an empty result.
            Try
                Dim strResult As String = VS.DeleteQuote2(Username, Password, UserID, BookingRateDetails.PropertyID, BookingID)
                If strResult = "" Then
                    ' Here the form is closed before QuoteDeleted is raised, the opposite order
                    ' from the conversion path, so handlers run after the window has closed.
                    Me.Close()
                    RaiseEvent QuoteDeleted(BookingID)
                Else
                    MsgBoxDX("Error deleting quote: " & strResult, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error deleting quote: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub btnDeleteQuoteAndClose_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteQuoteAndClose.Click
        DeleteQuote()
    End Sub

#End Region

#Region "Add pool heat"

    ''' <summary>
    ''' Only passes the new checked state on through PoolHeatTickedChanged. No amounts are changed
    ''' here; btnAddRemovePoolHeat_Click does that.
    ''' </summary>
    Private Sub ckPoolHeat_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ckPoolHeat.EditValueChanged
        RaiseEvent PoolHeatTickedChanged(ckPoolHeat.Checked)
    End Sub

#End Region

#Region "Email Quote"

    ''' <summary>
    ''' The Static flag keeps its value for the life of this form instance, so the guest's email is
    ''' copied in only on the first click and later clicks keep whatever was typed. The popup's own
    ''' handler also sets the address each time it opens.
    ''' </summary>
    Private Sub btnEmailQuote_Click(sender As System.Object, e As System.EventArgs) Handles btnEmailQuote.Click
        Static _EmailAddress As Boolean = False
        If Not _EmailAddress Then
            txtEmailAddressQuote.Text = BRD.GuestEmail
            _EmailAddress = True
        End If
    End Sub

    Private Sub btnAcceptEmailQuote_Click(sender As System.Object, e As System.EventArgs) Handles btnAcceptEmailQuote.Click
        Try
            Cursor = Cursors.WaitCursor
            SaveBaseRates(False)
            ' Sends the typed address, the copy-to-self choice, a fixed False and the selected
            ' template. The template value is 0 when the popup found no templates.
            Dim strResult As String = VS.EmailQuote(Username, Password, BookingRateDetails.PropertyID, UserID, BookingID, txtEmailAddressQuote.Text, ckCopyQuoteToSelf.Checked, False, gleQuoteTemplate.EditValue)
            ' The address is cleared once the call returns, whatever the result. If the call
            ' throws, the error is shown. The dropdown is hidden in every case.
            txtEmailAddressQuote.Text = ""
            Cursor = Cursors.Default
            If strResult = "" Then
                MsgBoxDX("Quote sent by email", "Quote emails", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error sending quote by email: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            btnEmailQuote.HideDropDown()
        End Try
    End Sub
    ''' <summary>
    ''' Templates are fetched again each time the popup opens. The selection starts at the first
    ''' row's ID and is replaced by the first row flagged Default. For example, rows (3, False), (8,
    ''' True), (9, True) select 8, and an empty table selects 0.
    ''' </summary>
    Private Sub popupEmailQuote_Popup(sender As System.Object, e As System.EventArgs) Handles popupEmailQuote.Popup
        txtEmailAddressQuote.Text = BookingRateDetails.GuestEmail
        Try
            Cursor = Cursors.WaitCursor
            Dim DS As DataSet = VS.GetEmailTemplates(Username, Password, UserID, 0, True, 7)
            gleQuoteTemplate.Properties.DataSource = DS.Tables(0)
            If DS.Tables(0).Rows.Count = 0 Then
                gleQuoteTemplate.EditValue = 0
            Else
                Dim TemplateID As Integer = DS.Tables(0).Rows(0).Item("ID")
                For Each Row In DS.Tables(0).Rows
                    If Row("Default") Then
                        TemplateID = Row("ID")
                        Exit For
                    End If
                Next
                gleQuoteTemplate.EditValue = TemplateID
            End If
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error getting list of templates: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Add / remove Pool Heat"

    ''' <summary>
    ''' The branch is chosen by the checkbox state, not the button text. Removing sets the amount to
    ''' 0 in three places: the bound row, the text box and the BasePoolHeatAmount field. Adding asks
    ''' VS.CalcPoolHeat for an amount over the date-only DateFrom to DateTo range. In both cases the
    ''' row is committed and the base rates are saved with True.
    ''' </summary>
    Private Sub btnAddRemovePoolHeat_Click(sender As System.Object, e As System.EventArgs) Handles btnAddRemovePoolHeat.Click
        If ckPoolHeat.Checked Then
            BSBaseRates.Current("PoolHeat") = False
            btnAddRemovePoolHeat.Text = "Add"
            BSBaseRates.Current("BasePoolHeatAmount") = 0
            txtBasePoolHeatAmount.EditValue = 0
            BasePoolHeatAmount = 0
        Else
            BSBaseRates.Current("PoolHeat") = True
            Cursor = Cursors.WaitCursor
            ' If CalcPoolHeat throws, the row's PoolHeat is already True, no amount has been
            ' stored, and the wait cursor remains set.
            BasePoolHeatAmount = VS.CalcPoolHeat(Username, Password, UserID, BookingRateDetails.PropertyID, ConvertDateKindToUnspecified(DateFrom.Date), ConvertDateKindToUnspecified(DateTo.Date))
            txtBasePoolHeatAmount.EditValue = BasePoolHeatAmount
            BSBaseRates.Current("BasePoolHeatAmount") = BasePoolHeatAmount
            Cursor = Cursors.Default
            btnAddRemovePoolHeat.Text = "Remove"
        End If
        ' Commits the edited current row so SaveBaseRates sees the new PoolHeat and amount values.
        BSBaseRates.EndEdit()
        SaveBaseRates(True)
    End Sub

#End Region

#Region "Pay owner in advance"

    ''' <summary>
    ''' If loading the existing owner-account entries fails, the popup is hidden and the method
    ''' exits, so the loop below never runs without data.
    ''' </summary>
    Private Sub popupSendToOwnerAccount_Popup(sender As System.Object, e As System.EventArgs) Handles popupSendToOwnerAccount.Popup
        Dim DSEpay As DataSet
        Try
            Cursor = Cursors.WaitCursor
            DSEpay = VS.GetBookingEscrowPayments(Username, Password, BookingRateDetails.PropertyID, BookingID)
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            popupSendToOwnerAccount.HidePopup()
            MsgBoxDX("Error checking Owner Account for previous payments for this booking: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
        Dim dblTotalExistingEscrowPayments As Decimal = 0
        Dim strCurrency1Total As String = "There are other payments already in Owner Account:" & vbCrLf
        Dim decAmountToDisplay As Decimal
        ' Each row counts as +Credit when Credit is positive and as -Debit when Debit is positive;
        ' if both are positive, the debit wins because it is checked second. For example, Credit
        ' 500 and then Debit 120 give a total of 380. Rows with neither value are still listed,
        ' with 0.00.
        For Each row As DataRow In DSEpay.Tables(0).Rows
            decAmountToDisplay = 0
            If row("Credit") > 0 Then decAmountToDisplay = row("Credit")
            If row("Debit") > 0 Then decAmountToDisplay = -row("Debit")
            dblTotalExistingEscrowPayments = dblTotalExistingEscrowPayments + decAmountToDisplay
            strCurrency1Total &= Format(row("StatementDate"), "MMM dd, yyyy") & ", " & row("Description") & ", " & Format(decAmountToDisplay, "0.00") & vbCrLf
        Next
        ' The memo is shown by making the popup taller (210 against 95) only when the net total is
        ' non-zero. Entries that cancel out, such as +200 and -200, leave the memo empty.
        If dblTotalExistingEscrowPayments <> 0 Then
            strCurrency1Total = strCurrency1Total & "Total already in owner account = " & dblTotalExistingEscrowPayments
            popupSendToOwnerAccount.Height = 210
            memoExistingEscrowPayments.Text = strCurrency1Total
        Else
            popupSendToOwnerAccount.Height = 95
            memoExistingEscrowPayments.Text = ""
        End If
        ' Suggests the owner amount minus what is already there, for example 1000 - 380 = 620. Val
        ' reads only the leading number of the label text, so "1,000.00" gives 1.
        txtAmountToEscrow.EditValue = Val(lblAmountToOwner.Text) - dblTotalExistingEscrowPayments
        dteEscrowStatementDate.EditValue = Date.Today.Date
        txtEscrowDescription.Text = "Rental payment for " & BookingRateDetails.GuestName
    End Sub

#End Region

#Region "Financial"

#Region "Calculate commission figures"

    ''' <summary>
    ''' Fires when either the gross label or the net rate box changes. Commission is gross minus
    ''' net, for example 1200 - 1000 = 200.00. Val turns empty text into 0.
    ''' </summary>
    Private Sub txtAgentRentalRate_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles lblAgentRentalRate.TextChanged, txtNetRentalRate.EditValueChanged
        CalcAgentCommission()
    End Sub

    Sub CalcAgentCommission()
        Dim decAgentNetRentalRate As Decimal = Val(txtNetRentalRate.EditValue.ToString)
        Dim decAgentGrossRentalTotal As Decimal = Val(lblAgentRentalRate.Text)
        Dim decAgentTotalCommission As Decimal = decAgentGrossRentalTotal - decAgentNetRentalRate
        lblAgentCommission.Text = decAgentTotalCommission.ToString("0.00")
    End Sub
    ''' <summary>
    ''' Forces validation on every change instead of waiting for the editor to lose focus.
    ''' </summary>
    Private Sub txtMCCommissionPercent_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtMCCommissionPercent.EditValueChanged
        txtMCCommissionPercent.DoValidate()
    End Sub
    Private Sub txtOverrideCommission_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtOverrideCommission.EditValueChanged
        txtOverrideCommission.DoValidate()
    End Sub

    ''' <summary>
    ''' Any code that writes the grand total label also triggers CalculateMCAndOwnerAmounts.
    ''' </summary>
    Private Sub lblGrandTotalIncludingTax_TextChanged(sender As System.Object, e As System.EventArgs) Handles lblGrandTotalIncludingTax.TextChanged
        CalculateMCAndOwnerAmounts()
    End Sub

#End Region

#Region "Layout guest payments"

#Region "Delete guest payment"

    ''' <summary>
    ''' Works on the grid's current row; Position is -1 when the list is empty. Rows whose ID is not
    ''' positive are skipped without a prompt. A successful delete reloads the payments, recomputes
    ''' the totals and marks the base rates as updated.
    ''' </summary>
    Sub DeleteGuestPayment()
        If DemoMode Then
            Exit Sub
        End If
        If BSGuestPayments.Position >= 0 Then
            Dim BP As Integer = BSGuestPayments.Current("ID")
            If BP > 0 Then
                If MsgBoxDX("Are you sure you want to delete the selected guest payment?", "Delete payment", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = vbYes Then
                    Dim strResult As String
                    Try
                        Cursor = Cursors.WaitCursor
                        strResult = VS.DeleteGuestPayment(BookingRateDetails.PropertyID, Username, Password, UserID, 0, BP, BookingID)
                        Cursor = Cursors.Default
                        If strResult = "" Then
                            GetGuestPayments()
                            CalcPayments()
                            BaseRatesUpdated = True
                        Else
                            MsgBoxDX("Error deleting guest payment: " & strResult, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Catch ex As Exception
                        Cursor = Cursors.Default
                        MsgBoxDX("Error deleting guest payment: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pending grid edits are saved before the delete runs.
    ''' </summary>
    Private Sub btnDeletePayment_Click(sender As System.Object, e As System.EventArgs) Handles btnDeletePayment.Click
        SaveGuestPayments()
        DeleteGuestPayment()
    End Sub

#End Region

#Region "Bind controls for guest payments"

    ''' <summary>
    ''' The Static flag ensures the three bindings are added only once per form, since adding a
    ''' second binding to the same property throws. The bindings point at BSBalanceDue, so they
    ''' follow whatever table a later reload assigns to it.
    ''' </summary>
    Sub BindControls()
        Static _BoundControls As Boolean = False
        If Not _BoundControls Then
            dteBalanceDue.DataBindings.Add("EditValue", BSBalanceDue, "BalanceDueDate")
            radSendAutoBalanceDueReminder.DataBindings.Add("EditValue", BSBalanceDue, "SendAutoBalanceDueReminder")
            dteAutoReminderSentDate.DataBindings.Add("EditValue", BSBalanceDue, "AutoReminderSentDate")
            _BoundControls = True
        End If
    End Sub

#End Region

#Region "Get guest payments"

    ''' <summary>
    ''' A single call returns four tables: GuestPayments, BalanceDue, CCPaymentTypes and
    ''' PaymentMethods. The data sources are assigned before BindControls, so the first binding
    ''' finds the BalanceDue columns. If the call throws, the previous data stays in place.
    ''' </summary>
    Sub GetGuestPayments()
        Try
            Cursor = Cursors.WaitCursor
            DSGuestPayments = VS.GetGuestPaymentsAndBalanceDateInfo(Username, Password, UserID, BookingRateDetails.PropertyID, BookingID, True)
            BSGuestPayments.DataSource = DSGuestPayments.Tables("GuestPayments")
            BSBalanceDue.DataSource = DSGuestPayments.Tables("BalanceDue")
            glePaymentType.DataSource = DSGuestPayments.Tables("CCPaymentTypes")
            glePaymentMethod.DataSource = DSGuestPayments.Tables("PaymentMethods")
            BindControls()
            CalcPayments()
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error getting guest payments: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Save guest payments"

    ''' <summary>
    ''' EndEdit on both sources pushes any in-progress edits into DSGuestPayments before HasChanges
    ''' is checked. Only the changed rows, from GetChanges, are sent, and a successful save accepts
    ''' them and reloads the data from VS.
    ''' </summary>
    Sub SaveGuestPayments()
        If DemoMode Then
            Exit Sub
        End If
        BSGuestPayments.EndEdit()
        BSBalanceDue.EndEdit()
        If DSGuestPayments.HasChanges Then
            Dim strResult As String
            Try
                Cursor = Cursors.WaitCursor
                strResult = VS.SaveGuestPayments(Username, Password, UserID, BookingRateDetails.PropertyID, BookingID, DSGuestPayments.GetChanges())
                Cursor = Cursors.Default
                If strResult = "" Then
                    DSGuestPayments.AcceptChanges()
                    GetGuestPayments()
                    CalcPayments()
                    BaseRatesUpdated = True
                Else
                    MsgBoxDX("Error deleting guest payment: " & strResult, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error deleting guest payment: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

#End Region

#Region "Calculate guest payments"

    ''' <summary>
    ''' Only rows of type 0 count toward paid-to-date. For example, with a total of 1500 and
    ''' payments of 500 (type 0), 300 (type 0) and 200 (type 1), the paid amount is 800.00 and the
    ''' balance is 700.00. The booking total label copies the grand total label's text as it is.
    ''' </summary>
    Sub CalcPayments()
        Dim decBookingTotal As Decimal
        Dim decRemainingBalanceDue As Decimal
        Dim decPaidToDate As Decimal = 0

        ' The table is looked up as "guestpayments" although it is loaded as "GuestPayments"; the
        ' DataSet matches table names case-insensitively when only one table matches.
        For Each rw As DataRow In DSGuestPayments.Tables("guestpayments").Rows
            If rw("type") = 0 Then
                decPaidToDate = decPaidToDate + rw("Currency1Amount")
            End If
        Next
        decBookingTotal = GrandTotalIncludingTax
        lblBookingTotal.Text = lblGrandTotalIncludingTax.Text
        lblPaidToDate.Text = Format(decPaidToDate, "0.00")
        decRemainingBalanceDue = decBookingTotal - decPaidToDate
        lblBalanceDue.Text = Format(decRemainingBalanceDue, "0.00")
    End Sub

#End Region

#Region "Add guest payment"

    ''' <summary>
    ''' Adds the payment directly through VS.AddGuestPayment, which returns the new ID; an ID above
    ''' 0 counts as success. The amount comes from Val of the text, so empty text sends 0.
    ''' </summary>
    Private Sub btnAddPayment_Click(sender As System.Object, e As System.EventArgs) Handles btnAddPayment.Click
        If DemoMode Then
            Exit Sub
        End If
        Try
            Cursor = Cursors.WaitCursor
            Dim intGuestPaymentID As Integer = VS.AddGuestPayment(BookingRateDetails.PropertyID, Username, Password, UserID, 0, BookingID, Val(txtCurrency1Amount.Text), ConvertDateKindToUnspecified(dtePaymentReceived.DateTime), txtPaymentDescription.Text, radGuestPaymentMethod.EditValue, radType.EditValue)
            Cursor = Cursors.Default
            If intGuestPaymentID > 0 Then
                GetGuestPayments()
                CalcPayments()
                BaseRatesUpdated = True
            Else
                MsgBoxDX("Error deleting guest payment: " & intGuestPaymentID, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error deleting guest payment: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        ' These steps sit outside the Try, so the popup closes and the amount and description are
        ' cleared after success, a failed result or an exception.
        popupAddGuestPayment.HidePopup()
        txtCurrency1Amount.Text = ""
        txtPaymentDescription.Text = ""
    End Sub

#End Region

#Region "Pop-up add guest payment"

    ''' <summary>
    ''' The received date is reset to today each time the popup opens.
    ''' </summary>
    Private Sub popupAddGuestPayment_Popup(sender As System.Object, e As System.EventArgs) Handles popupAddGuestPayment.Popup
        dtePaymentReceived.EditValue = Date.Today
    End Sub

    ''' <summary>
    ''' Commits any pending grid edits to the payment data and saves them.
    ''' </summary>
    Private Sub btnAddGuestPayment_Click(sender As System.Object, e As System.EventArgs) Handles btnAddGuestPayment.Click
        SaveGuestPayments()
    End Sub
    ''' <summary>
    ''' Closes the popup without adding anything; the typed values stay until the next add.
    ''' </summary>
    Private Sub btnCancelAddGP_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelAddGP.Click
        popupAddGuestPayment.HidePopup()
    End Sub

#End Region

#Region "Manage booking tab changes"

    ''' <summary>
    ''' Selecting any page other than guest payments saves the payments, so saving happens whenever
    ''' another tab is chosen, not only when leaving the payments tab.
    ''' </summary>
    Private Sub tabRates_SelectedPageChanged(sender As System.Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabRates.SelectedPageChanged
        If e.Page Is tbGuestPayments Then
            GetGuestPayments()
        Else
            SaveGuestPayments()
        End If
        ' The general tab is filled from BRD each time it is selected, with the early check-in and
        ' late check-out times added to the dates when those flags are set.
        If e.Page Is tbGeneral Then
            lblBookingID.Text = BRD.BookingID
            lblGuestName.Text = BRD.GuestName
            lblArrivalDate.Text = Format(BRD.dtDateFrom, "d") & If(BRD.EarlyCheckin, " ~ Early check-in " & BRD.EarlyCheckinTime, "")
            lblDepartureDate.Text = Format(BRD.dtDateTo, "d") & If(BRD.LateCheckout, " ~ Late check-out " & BRD.LateCheckoutTime, "")
            ' When AppointmentType is 6, the quote label is shown and the ID caption is changed.
            ' Nothing here sets them back for other values.
            If BRD.AppointmentType = 6 Then
                lblThisIsAQuote.Visible = True
                lblBookingIDlabel.Text = "Quote ID"
            End If
            lblNumberOfNights.Text = BRD.Nights

            Application.DoEvents() ' ensure the form gets drawn before proceeding
            GetPropertyImages()
        End If
    End Sub


    ''' <summary>
    ''' Only the base rates are saved here, with False.
    ''' </summary>
    Private Sub btnSendToOwnerAccount_Click(sender As System.Object, e As System.EventArgs) Handles btnSendToOwnerAccount.Click
        SaveBaseRates(False)
    End Sub

    Private Sub popupSendToOwnerAccount_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles popupSendToOwnerAccount.Paint

    End Sub

    ''' <summary>
    ''' Closes the dropdown without sending anything.
    ''' </summary>
    Private Sub btnCancelSendToOwnerAccount_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelSendToOwnerAccount.Click
        btnSendToOwnerAccount.HideDropDown()
    End Sub

#End Region

#End Region

#End Region

End Class
