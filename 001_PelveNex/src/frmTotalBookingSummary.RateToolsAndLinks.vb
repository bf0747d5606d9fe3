' Drives a set of booking-summary form actions: posting a guest payment to the owner account,
' building and sharing a card-payment link, back-calculating the pre-tax base rent from a
' tax-inclusive total, recalculating the booking fee, choosing which charges carry each of three
' taxes, adjusting commission and cleaning-fee splits, building a quote-to-booking guest link,
' filling the arrival-information tab and map, and confirming or re-dating tentative bookings.
' Most server actions follow one pattern: set the wait cursor, call a VS method with Username,
' Password and UserID plus the booking or property ID, treat an empty string as success, and
' otherwise show the returned text or exception message through MsgBoxDX. Several actions call
' SaveBaseRates(False) before asking VS for a calculation. The handlers share form state such as
' BookingID, BookingRateDetails, BRD and the BSBaseRates binding source.
Imports PelveNex.CylavioWS
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Controls
Imports Microsoft

Partial Public Class frmTotalBookingSummary
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Posts the amount typed into txtAmountToEscrow as a PaidByGuestToOwner escrow entry with
    ''' source Owner for this booking and property. The drop-down is hidden first, so it closes
    ''' whether or not the post succeeds. Val reads only the leading number, so "150.00 USD" posts
    ''' 150.
    ''' </summary>
    Private Sub btnConfirmSendToOwnerAccount_Click(sender As Object, e As EventArgs) Handles btnConfirmSendToOwnerAccount.Click
        btnSendToOwnerAccount.HideDropDown()
        Try
            Cursor = Cursors.WaitCursor
            SaveBaseRates(False)
            Dim Result As String = VS.EscrowAddPayment(Username, Password, UserID, eUser.AccessControl.UserID, BookingRateDetails.PropertyID, _
                           ConvertDateKindToUnspecified(dteEscrowStatementDate.EditValue), eEscrowTransType.PaidByGuestToOwner, _
                           txtEscrowDescription.Text, Val(txtAmountToEscrow.Text), 0, 0, 0, 0, BookingID, 0, 0, eEscrowSource.Owner)
            ' The cursor is restored before either outcome is shown, so the status line or dialog
            ' appears with the normal cursor.
            Cursor = Cursors.Default
            If Result = "" Then
                Status("Payment added to Owner Account")
            Else
                MsgBoxDX("Error sending to Owner Account: " & Result, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        Catch ex As Exception
            ' An exception skips the reset in the Try block, so the cursor has to be restored here
            ' too.
            Cursor = Cursors.Default
            MsgBoxDX("Error sending to Owner Account: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub btnCCCopyToClipboard_Click(sender As Object, e As EventArgs) Handles btnCCCopyToClipboard.Click
        ' The link is built from the same state as the clickable label, so the copied text and the
        ' opened page match.
        Dim B As String = BuildCCLink()
        Clipboard.SetText(B)
    End Sub

    Private Sub lnkCCPaymentLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkCCPaymentLink.LinkClicked
        Dim B As String = BuildCCLink()
        Cursor = Cursors.WaitCursor
        ' Process.Start hands the URL to the system's default handler, which normally opens the
        ' browser.
        Process.Start(B)
        Cursor = Cursors.Default
        btnCardLink.HideDropDown()
    End Sub

    ''' <summary>
    ''' Returns the card-payment URL only when eUser.IsUserManaged or eUser.MC is set; otherwise it
    ''' returns an empty string. frmCylavio.SaveAllSettings runs before the URL is assembled. A
    ''' positive Amount argument replaces any amount typed in txtCCAmount. The payment-type
    ''' parameter is added only when no Amount is passed. For example, with txtCCAmount "250",
    ''' Amount 0 and radio value 0, the suffix is "&amp;a=250&amp;PT=rp"; with Amount 99.5 it is
    ''' "&amp;a=99.5" and has no PT.
    ''' </summary>
    Public Function BuildCCLink(Optional Amount As Decimal = 0) As String
        If eUser.IsUserManaged Or eUser.MC Then
            frmCylavio.SaveAllSettings()
            Dim B As String = "https://secure.cylavio.example/cc/cc-payment.aspx?pid=" & BookingRateDetails.PropertyID & _
                "&bid=" & BookingID
            Dim Am As String = ""
            If Val(txtCCAmount.Text) > 0 Then
                ' InvariantCulture keeps a dot as the decimal separator, so 1234.5 is written as
                ' "1234.5" in the query string whatever the machine's regional settings are.
                Am = "&a=" & Val(txtCCAmount.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If
            If Amount > 0 Then
                Am = "&a=" & Amount.ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If
            Dim Ty As String = ""
            ' If radCCPaymentType holds a value other than 0 or 1, "&PT=" is still appended, with
            ' an empty value.
            If Amount = 0 Then
                Ty = "&PT="
                Select Case radCCPaymentType.EditValue
                    Case 0 : Ty = Ty & "rp"
                    Case 1 : Ty = Ty & "sd"
                End Select
            End If
            B = B & Am & Ty
            Return B
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' CalcBaseRateFromTotalRate calls SaveBaseRates(False) itself, so the base rates are saved
    ''' twice on this path.
    ''' </summary>
    Private Sub btnSubmitCalcBasePriceFromTotalIncTax_Click(sender As Object, e As EventArgs) Handles btnSubmitCalcBasePriceFromTotalIncTax.Click
        SaveBaseRates(False)
        CalcBaseRateFromTotalRate(False)
    End Sub

    ''' <summary>
    ''' Back-calculates the pre-tax base rent from the tax-inclusive total typed by the user. When
    ''' the total is positive, VS.GetBaseRateExTaxFromTotalIncTax computes the rent, and it is
    ''' written to the first row of dsBookingRateDetails only if it is positive and the user answers
    ''' Yes. When the total is zero, negative or non-numeric, the rental, booking-fee, cleaning-fee
    ''' and pool-heat base amounts are all set to 0 without a prompt.
    ''' </summary>
    Public Sub CalcBaseRateFromTotalRate(Silent As Boolean)
        SaveBaseRates(False)
        ' The save still runs in demo mode; only the calculation and any changes to the data are
        ' skipped.
        If DemoMode Then Exit Sub
        btnCalcBackwardsFromGrandTotal.HideDropDown()
        Dim TotalWInctax As Decimal = Val(txtCalcBaseRateFromGrandTotal.EditValue)
        If TotalWInctax > 0 Then
            Cursor = Cursors.WaitCursor
            Dim Rent As Decimal = VS.GetBaseRateExTaxFromTotalIncTax(Username, Password, UserID, BookingRateDetails.PropertyID, BookingID, TotalWInctax)
            Cursor = Cursors.Default
            If Rent > 0 Then
                ' With CurrencySymbol "$" and Rent 1234.5, this produces "$1234.50" followed by
                ' two blank lines before the question.
                Dim Message As String = String.Format("The new base rental amount (pre-tax) is {0}{1:0.00}{2}", BookingRateDetails.CurrencySymbol, Rent, vbNewLine & vbNewLine)
                Message = Message & "Are you sure you want to overwrite the exiting base rental amount?"
                Dim Result As DialogResult = MsgBoxDX(Message, "Overwrite base rental amount?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                ' Only Yes writes the value; No and Cancel both leave the existing base rent
                ' unchanged.
                If Result = Windows.Forms.DialogResult.Yes Then
                    BookingRateDetails.dsBookingRateDetails.Tables(0).Rows(0).Item("BaseRentalAmount") = Rent
                End If
            Else
                MsgBoxDX("The rental amount calculates at <0 so cannot be updated", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        Else
            ' Entering 0 here clears all four base amounts, which gives a way to reset the rates.
            BookingRateDetails.dsBookingRateDetails.Tables(0).Rows(0).Item("BaseRentalAmount") = 0
            BookingRateDetails.dsBookingRateDetails.Tables(0).Rows(0).Item("BaseBookingFeeAmount") = 0
            BookingRateDetails.dsBookingRateDetails.Tables(0).Rows(0).Item("BaseCleaningFeeAmount") = 0
            BookingRateDetails.dsBookingRateDetails.Tables(0).Rows(0).Item("BasePoolHeatAmount") = 0
        End If
    End Sub

    Private Sub btnCalcBackwardsFromGrandTotal_Click(sender As Object, e As EventArgs) Handles btnCalcBackwardsFromGrandTotal.Click
        ' Only pre-fills the input with the grand-total label text; the calculation runs when the
        ' submit button is clicked.
        txtCalcBaseRateFromGrandTotal.EditValue = lblGrandTotalIncludingTax.Text
    End Sub

    Private Sub btnTakeLiveCardPayment_Click(sender As Object, e As EventArgs) Handles btnTakeLiveCardPayment.Click
        ' The payment dialog is modal and TopMost. Guest payments are reloaded after it closes
        ' whatever the dialog result, so any payment taken in it shows on this form.
        Dim pop As New frmLiveCCPayment
        pop.TopMost = True
        pop.BookingID = BookingID
        Dim res As DialogResult = pop.ShowDialog
        GetGuestPayments()
    End Sub

    ''' <summary>
    ''' Asks VS to recalculate the base booking fee and shows the old and new amounts side by side,
    ''' for example "$45.00" against "$50.00". On Yes, only the txtBaseBookingFeeAmount editor is
    ''' changed; this differs from CalcBaseRateFromTotalRate, which writes straight to the dataset
    ''' row.
    ''' </summary>
    Private Sub btnRecalculateBookingFee_Click(sender As Object, e As EventArgs) Handles btnRecalculateBookingFee.Click
        SaveBaseRates(False)
        Try
            Cursor = Cursors.WaitCursor
            Dim NewBBF As Decimal = VS.RecalculateBaseBookingFee(Username, Password, UserID, BookingID)
            Cursor = Cursors.Default
            ' The old value is read from the editor before the prompt, so the message shows what
            ' the user sees now, including unsaved edits.
            Dim OldBBF As Decimal = txtBaseBookingFeeAmount.EditValue
            Dim Message As String = "The booking fee has be recalculated as" & Environment.NewLine & _
                Environment.NewLine & BookingRateDetails.CurrencySymbol & NewBBF.ToString("0.00") & Environment.NewLine & _
                Environment.NewLine & "Would you like to replace the existing value of " & BookingRateDetails.CurrencySymbol & OldBBF.ToString("0.00") & _
                " with the new amount of " & BookingRateDetails.CurrencySymbol & NewBBF.ToString("0.00") & "?"
            Dim Res As DialogResult = MsgBoxDX(Message, "Booking Fee", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If Res = DialogResult.Yes Then
                txtBaseBookingFeeAmount.EditValue = NewBBF
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub popupEmailQuote_Paint(sender As Object, e As PaintEventArgs) Handles popupEmailQuote.Paint

    End Sub

#Region " Choose Taxable Items "
    ''' <summary>
    ''' Collects the twelve tax-on-charge check boxes (three taxes across rental, booking fee,
    ''' cleaning fee and pool heat) and the three tax percentages into one sApplyTaxTo and saves it
    ''' through VS. On success, GetBookingDetails reloads the booking so the totals reflect the new
    ''' tax choices.
    ''' </summary>
    Private Sub btnAcceptTaxableChanges_Click(sender As Object, e As EventArgs) Handles btnAcceptTaxableChanges.Click
        btnTaxAppliesTo.HideDropDown()
        Try
            Cursor = Cursors.WaitCursor
            Dim TaxSettings As New sApplyTaxTo
            TaxSettings.ChargeTax1OnRental = ckChargeTax1OnRental.Checked
            TaxSettings.ChargeTax2OnRental = ckChargeTax2OnRental.Checked
            TaxSettings.ChargeTax3OnRental = ckChargeTax3OnRental.Checked
            TaxSettings.ChargeTax1OnBookingFee = ckChargeTax1OnBookingFee.Checked
            TaxSettings.ChargeTax2OnBookingFee = ckChargeTax2OnBookingFee.Checked
            TaxSettings.ChargeTax3OnBookingFee = ckChargeTax3OnBookingFee.Checked
            TaxSettings.ChargeTax1OnCleanFee = ckChargeTax1OnCleanFee.Checked
            TaxSettings.ChargeTax2OnCleanFee = ckChargeTax2OnCleanFee.Checked
            TaxSettings.ChargeTax3OnCleanFee = ckChargeTax3OnCleanFee.Checked
            TaxSettings.ChargeTax1OnPoolHeat = ckChargeTax1OnPoolHeat.Checked
            TaxSettings.ChargeTax2OnPoolHeat = ckChargeTax2OnPoolHeat.Checked
            TaxSettings.ChargeTax3OnPoolHeat = ckChargeTax3OnPoolHeat.Checked
            TaxSettings.Tax1Percent = txtTax1Percent.EditValue
            TaxSettings.Tax2Percent = txtTax2Percent.EditValue
            TaxSettings.Tax3Percent = txtTax3Percent.EditValue
            Dim Result As String = VS.SaveChargeTaxOnSettings(Username, Password, UserID, BookingID, TaxSettings)
            If Result = "" Then
                GetBookingDetails()
            Else
                Cursor = Cursors.Default
                MsgBoxDX("Error: " & Result, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' The check boxes are not reset here. popupChangeTaxable_Popup reloads them from VS each time
    ''' the popup opens, so discarded edits do not reappear.
    ''' </summary>
    Private Sub btnCancelTaxableChanges_Click(sender As Object, e As EventArgs) Handles btnCancelTaxableChanges.Click
        btnTaxAppliesTo.HideDropDown()
    End Sub

    ''' <summary>
    ''' Fills the popup from the server every time it opens, so it always starts from the saved
    ''' settings rather than from earlier unsaved ticks.
    ''' </summary>
    Private Sub popupChangeTaxable_Popup(sender As Object, e As EventArgs) Handles popupChangeTaxable.Popup
        Try
            Cursor = Cursors.WaitCursor
            Dim TaxSettings As sApplyTaxTo = VS.GetChargeTaxOnSettings(Username, Password, UserID, BookingID)
            ckChargeTax1OnRental.Checked = TaxSettings.ChargeTax1OnRental
            ckChargeTax2OnRental.Checked = TaxSettings.ChargeTax2OnRental
            ckChargeTax3OnRental.Checked = TaxSettings.ChargeTax3OnRental
            ckChargeTax1OnBookingFee.Checked = TaxSettings.ChargeTax1OnBookingFee
            ckChargeTax2OnBookingFee.Checked = TaxSettings.ChargeTax2OnBookingFee
            ckChargeTax3OnBookingFee.Checked = TaxSettings.ChargeTax3OnBookingFee
            ckChargeTax1OnPoolHeat.Checked = TaxSettings.ChargeTax1OnPoolHeat
            ckChargeTax2OnPoolHeat.Checked = TaxSettings.ChargeTax2OnPoolHeat
            ckChargeTax3OnPoolHeat.Checked = TaxSettings.ChargeTax3OnPoolHeat
            ckChargeTax1OnCleanFee.Checked = TaxSettings.ChargeTax1OnCleanFee
            ckChargeTax2OnCleanFee.Checked = TaxSettings.ChargeTax2OnCleanFee
            ckChargeTax3OnCleanFee.Checked = TaxSettings.ChargeTax3OnCleanFee
            txtTax1Percent.EditValue = TaxSettings.Tax1Percent
            txtTax2Percent.EditValue = TaxSettings.Tax2Percent
            txtTax3Percent.EditValue = TaxSettings.Tax3Percent
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
#End Region

#Region " Commission "
    ''' <summary>
    ''' Any change to the displayed agent commission triggers a recalculation of the
    ''' management-company and owner shares.
    ''' </summary>
    Private Sub lblAgentCommission_TextChanged(sender As Object, e As EventArgs) Handles lblAgentCommission.TextChanged
        CalculateMCAndOwnerAmounts()
    End Sub

    Private Sub ckPoolHeat_CheckedChanged(sender As Object, e As EventArgs) Handles ckPoolHeat.CheckedChanged
        ' The pool-heat amount is editable only while the box is ticked; unticking disables the
        ' editor but does not clear its value.
        txtBasePoolHeatAmount.Enabled = ckPoolHeat.Checked
    End Sub

    ''' <summary>
    ''' True uses the calculated percentage and False uses the manual override; the other editor is
    ''' disabled, so only one input is active at a time. Any other EditValue leaves the enablement
    ''' as it was, but the amounts are still recalculated.
    ''' </summary>
    Private Sub radUseCalculatedMCCommission_SelectedIndexChanged(sender As Object, e As EventArgs) Handles radUseCalculatedMCCommission.SelectedIndexChanged
        Select Case radUseCalculatedMCCommission.EditValue
            Case True
                txtOverrideCommission.Enabled = False
                txtMCCommissionPercent.Enabled = True
            Case False
                txtOverrideCommission.Enabled = True
                txtMCCommissionPercent.Enabled = False
        End Select
        CalculateMCAndOwnerAmounts()
    End Sub

    Private Sub btnCleaningFeeSplit_Click(sender As Object, e As EventArgs) Handles btnCleaningFeeSplit.Click
        ' Pre-fills the editor with the percentage for the booking's kind: the owner-booking split
        ' when OwnerBooking is set, otherwise the MC-booking split.
        txtPercentOfCleanToMC.Text = If(BookingRateDetails.OwnerBooking, BookingRateDetails.PercentOfCleanFeeToMConOwnerBooking, BookingRateDetails.PercentOfCleanFeeToMConMCBooking)
    End Sub

    ''' <summary>
    ''' Writes the percentage both to the current BSBaseRates row and to BookingRateDetails so the
    ''' two stay in agreement. The label and the split amounts are then refreshed from the new value
    ''' before the drop-down closes.
    ''' </summary>
    Private Sub btnUpdateCleanFeePercent_Click(sender As Object, e As EventArgs) Handles btnUpdateCleanFeePercent.Click
        If BookingRateDetails.OwnerBooking Then
            BSBaseRates.Current("PercentOfCleanFeeToMConOwnerBooking") = txtPercentOfCleanToMC.EditValue
            BookingRateDetails.PercentOfCleanFeeToMConOwnerBooking = txtPercentOfCleanToMC.EditValue
        Else
            BSBaseRates.Current("PercentOfCleanFeeToMConMCBooking") = txtPercentOfCleanToMC.EditValue
            BookingRateDetails.PercentOfCleanFeeToMConMCBooking = txtPercentOfCleanToMC.EditValue
        End If
        UpdateCleanFeeSplitLabel()
        CalculateMCAndOwnerAmounts()
        btnCleaningFeeSplit.HideDropDown()
    End Sub
#End Region

#Region " Extras "

    ''' <summary>
    ''' The extra's price and the split panel are available only to an eUser.MC user on a booking
    ''' that is not an outbound booking; all other cases get a read-only price and no split panel.
    ''' </summary>
    Private Sub popupEditExtra_Popup(sender As Object, e As EventArgs) Handles popupEditExtra.Popup
        If eUser.MC And Not BRD.BookingType = eBookingType.OutboundBooking Then
            txtEditExtraPrice.Enabled = True
            pnlExtrasMCSplit.Visible = True
        Else
            txtEditExtraPrice.Enabled = False
            pnlExtrasMCSplit.Visible = False
        End If
    End Sub

#End Region

    Private Sub popupQuoteGuestLink_Popup(sender As Object, e As EventArgs) Handles popupQuoteGuestLink.Popup
        ' Each time the popup opens, the stored down-payment amount is shown as the default.
        txtDownPaymentAmount.EditValue = BRD.DownPaymentAmount
    End Sub

    ''' <summary>
    ''' Builds the quote-to-booking link from two codes returned by VS.GetQuoteToBookingCode and a
    ''' required positive down payment. For example, BookingID 5012 and an amount of 300 give
    ''' "bid=5012&amp;q=…&amp;u=…&amp;a=300". The codes are fetched before the amount is checked, so
    ''' both VS calls happen even when the link is then refused.
    ''' </summary>
    Private Sub btnGeneralGuestLink_Click(sender As Object, e As EventArgs) Handles btnGeneralGuestLink.Click
        If txtDownPaymentAmount.EditValue Is Nothing Then txtDownPaymentAmount.EditValue = 0
        Cursor = Cursors.WaitCursor
        Dim QuoteCode As String = VS.GetQuoteToBookingCode(BookingID, BRD.PropertyID)
        Dim UserCode As String = VS.GetQuoteToBookingCode(UserID, BRD.BookingID)
        Cursor = Cursors.Default
        Dim Link As String = "https://secure.cylavio.example/cc/bookfromquote.aspx?" & _
            "bid=" & BookingID & "&q=" & QuoteCode & "&u=" & UserCode
        Dim DPAmount As Decimal = If(txtDownPaymentAmount.EditValue Is Nothing, 0, Val(txtDownPaymentAmount.EditValue))
        ' An empty, zero or negative amount shows a message and returns early, so hlGuestLink
        ' keeps its previous text.
        If DPAmount > 0 Then
            Link = Link & "&a=" & DPAmount.ToString(System.Globalization.CultureInfo.InvariantCulture)
        Else
            MsgBoxDX("You must specify an amount", "Enter amount", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        hlGuestLink.Text = Link
    End Sub

    ''' <summary>
    ''' Rebuilds the arrival-information text every time the arrival tab is about to be shown, so it
    ''' always reflects the current BRD values.
    ''' </summary>
    Private Sub tabRates_SelectedPageChanging(sender As Object, e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles tabRates.SelectedPageChanging
        If e.Page Is tbArrivalInformation Then
            Dim Det As String = "Booking ID: " & BRD.BookingID & vbCrLf & vbCrLf
            Det = Det & "Guest Name: " & BRD.GuestName & vbCrLf
            Det = Det & "Guest Email: " & BRD.GuestEmail & vbCrLf
            Det = Det & "Guest Telephone: " & BRD.GuestTelephone & vbCrLf & vbCrLf
            Det = Det & "Property ID: " & BRD.PropertyID & vbCrLf
            Det = Det & "Property Name: " & BRD.WebPropertyName & vbCrLf
            Det = Det & "Property Telephone: " & BRD.PropertyTelephone & vbCrLf
            ' HTML line breaks in the stored address are turned into ", " so the address reads as
            ' one line of plain text.
            Det = Det & "Property Address: " & BRD.PropertyAddress.Replace("<br />", ", ").Replace("<br>", ", ") & vbCrLf & vbCrLf
            Det = Det & "Arrival Date: " & BRD.DateFrom & vbCrLf
            Det = Det & "Departure Date: " & BRD.DateTo & vbCrLf & vbCrLf
            Det = Det & "Management Company: " & BRD.MCContactDetails.CompanyName & vbCrLf
            Det = Det & "Management Company Contact: " & BRD.MCContactDetails.FullName & vbCrLf
            Det = Det & "Management Company Email: " & BRD.MCContactDetails.EmailAddress & vbCrLf
            Det = Det & "Management Company Telephone: " & BRD.MCContactDetails.Telephone & vbCrLf & vbCrLf
            Det = Det & "Community Gate Code (if applicable): " & BRD.GC & vbCrLf
            Det = Det & "Property Lock Box Code: " & BRD.LBC & vbCrLf
            Det = Det & "Property Alarm Code: " & BRD.AC & vbCrLf
            Det = Det & "WiFi Network Name: " & BRD.WiFiName & vbCrLf
            Det = Det & "WiFi Network Password: " & BRD.WiFiCode & vbCrLf & vbCrLf
            ' Lone LF characters are widened to CRLF because a multiline WinForms text box only
            ' breaks lines on CRLF.
            Det = Det & "Arrival Info: " & BRD.ArrivalInfo & vbCrLf & BRD.PropertyArrivalDepartureDetails.Replace(vbLf, vbCrLf) & vbCrLf & vbCrLf
            txtArrivalInformation.Text = Det
            ' If either coordinate is 0, the map zooms out to level 1 and the pushpin layer is not
            ' touched. Otherwise it centres on XCO as latitude and YCO as longitude at zoom 14.
            If BRD.XCO = 0 Or BRD.YCO = 0 Then
                Map1.ZoomLevel = 1
            Else
                Map1.CenterPoint = New DevExpress.XtraMap.GeoPoint(BRD.XCO, BRD.YCO)
                Map1.ZoomLevel = 14
                Dim Location As New DevExpress.XtraMap.GeoPoint
                Location.Latitude = BRD.XCO
                Location.Longitude = BRD.YCO
                ' The pushpin goes into the second map layer, which is cast to a vector items
                ' layer. Clearing it first keeps a single pin even after repeated tab visits.
                Dim trackImageLayer As DevExpress.XtraMap.VectorItemsLayer = Map1.Layers(1)
                trackImageLayer.Items.Clear()
                trackImageLayer.Items.Add(New DevExpress.XtraMap.MapPushpin() With {.Image = My.Resources.navPropertyDetalsIcon32, .Location = Location, .ToolTipPattern = BRD.WebPropertyName})
            End If
        End If

    End Sub

    Private Sub btnCopyArrivalInfoToClipBoard_Click(sender As Object, e As EventArgs) Handles btnCopyArrivalInfoToClipBoard.Click
        ' Copies the arrival text as it currently stands in the text box, including any edits made
        ' there by hand.
        Clipboard.SetText(txtArrivalInformation.Text)
    End Sub

    ''' <summary>
    ''' The Static flag persists across calls for the form instance, so WB1 navigates to the gallery
    ''' page only on the first call and later calls do nothing.
    ''' </summary>
    Public Function GetPropertyImages() As Boolean
        Static ap As Boolean = False
        If Not ap Then
            WB1.Navigate("http://www.propertygallery.example/commonfiles/imagegallery.aspx?pid=" & BRD.PropertyID)
            ap = True
        End If
    End Function

    ''' <summary>
    ''' Asks VS to send the balance-due reminder for this booking; success is shown on the status
    ''' line rather than in a dialog.
    ''' </summary>
    Private Sub btnSendBalanceDueReminder_Click(sender As Object, e As EventArgs) Handles btnSendBalanceDueReminder.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim Result As String = VS.SendBalanceDueReminder(Username, Password, UserID, BRD.PropertyID, BRD.BookingID)
            If Result = "" Then
                Status("Balance due email sent")
            Else
                Cursor = Cursors.Default
                MsgBoxDX("Error: " & Result, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Confirms a tentative booking after a Yes/No prompt; demo mode exits before the prompt. On
    ''' success the local state is updated to match without reloading: BRD.Tentitive is cleared, the
    ''' title is refreshed, the tentative group is hidden, the make-tentative button is shown, and
    ''' BaseRatesUpdated is set.
    ''' </summary>
    Private Sub btnConfirmTentitiveBooking_Click(sender As Object, e As EventArgs) Handles btnConfirmTentitiveBooking.Click
        If DemoMode Then Exit Sub
        Dim Result As DialogResult = MsgBoxDX("Are you sure you would like to confirm this tentative booking?", "Confirm Booking", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Result = Windows.Forms.DialogResult.Yes Then
            Try
                Cursor = Cursors.WaitCursor
                Dim Result2 As String = VS.ConfirmTentativeBooking(Username, Password, UserID, BRD.PropertyID, BRD.BookingID)
                If Result2 = "" Then
                    BRD.Tentitive = False
                    SetFormTitle()
                    grpTentitiveBooking.Visible = False
                    btnMakeTentitive.Visible = True
                    BaseRatesUpdated = True
                Else
                    Cursor = Cursors.Default
                    MsgBoxDX("Error: " & Result2, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
                Cursor = Cursors.Default
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End Try
        End If
    End Sub

    Private Sub btnSaveTentitiveDate_Click(sender As Object, e As EventArgs) Handles btnSaveTentitiveDate.Click
        SaveTentitiveDate()
    End Sub
    ''' <summary>
    ''' Sends only the date part of the chosen expiry, with the time dropped, and copies it to
    ''' BRD.TentitiveExpireDate only when VS returns an empty string, so the local value follows
    ''' what the server accepted. If no date is chosen, the late-bound .date access on Nothing
    ''' throws, and the Catch shows the message.
    ''' </summary>
    Public Sub SaveTentitiveDate()
        If DemoMode Then Exit Sub
        Try
            Cursor = Cursors.WaitCursor
            Dim Result As String = VS.UpdateTentativeBookingExpiryDate(Username, Password, UserID, BRD.BookingID, ConvertDateKindToUnspecified(dteTentitiveExpireDate.EditValue.date))
            If Result = "" Then BRD.TentitiveExpireDate = dteTentitiveExpireDate.EditValue.date
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

End Class
