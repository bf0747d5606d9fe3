' Recalculates a booking's per-item taxes, its MC and owner amounts and the extras list, and
' writes the results into the form's labels. Each base-amount editor's change handler runs that
' item's tax calculation, then CalcGrandTotals, then CalculateMCAndOwnerAmounts, always in that
' order. Extras are added from a popup menu filled once from the web service, edited in a
' dropdown, or deleted. Opening the add menu or the edit dropdown, or deleting, first saves
' pending base-rate edits through SaveBaseRates. After a successful change the booking is reloaded
' and BaseRatesUpdated is set, and closing the form saves rates and guest payments.
Imports PelveNex.CylavioWS
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraNavBar.ViewInfo
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraBars.Localization
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraSpreadsheet.Menus

Partial Public Class frmTotalBookingSummary
    Inherits DevExpress.XtraEditors.XtraForm

    'Calculate MC And Owner Amounts
    Public Sub CalculateMCAndOwnerAmounts()
        'Don't do anything if the rates haven't been bound
        If AlreadyBound = False Then Exit Sub

        'Do not calculate if secondary booking!
        If Me.BRD.BookingType = eBookingType.OutboundBooking Then Exit Sub

        ' Both results stay zero when there is no current base-rate row, and the labels then keep
        ' whatever they showed before.
        Dim decAmountToOwner As Decimal = 0
        Dim decTotalMCAmount As Decimal = 0

        'Calculate MC Commision
        Dim decCalculateMCCommission As Decimal = 0
        ' A Position below zero means the base-rate binding has no rows, so nothing is computed or
        ' displayed.
        If Me.BSBaseRates.Position >= 0 Then
            ' The base commission is either a percentage of the base rental or a fixed amount
            ' taken as-is from the row. For example, 15 percent of a 1200.00 rental gives 0.15 *
            ' 1200 = 180.00.
            If CBool(Me.BSBaseRates.Current("UseCalculatedMCCommission")) Then
                Dim decPercent As Decimal = Me.BSBaseRates.Current("MCCommissionPercent")
                decCalculateMCCommission = Math.Round((decPercent / 100) * Me.BSBaseRates.Current("BaseRentalAmount"), 2, MidpointRounding.AwayFromZero)
            Else
                ' The fixed commission is used unrounded, unlike the calculated one.
                decCalculateMCCommission = Me.BSBaseRates.Current("MCCommission")
            End If

            lblCalculateMCCommission.Text = decCalculateMCCommission.ToString("0.00")

            'MC Extras Commission
            'First need to get stats on Owner Extras

            Dim dsrow As Object
            Dim decPercentOfFeeToMConOwnerBooking As Decimal

            Dim decMCExtraCommission As Decimal = 0
            Dim decNetCom As Decimal = 0

            ' Which per-extra percentage column applies depends on whether this is an owner
            ' booking, and the same column choice is made when an extra is edited.
            Dim strFieldName As String = If(BookingRateDetails.OwnerBooking, "PercentOfFeeToMConOwnerBooking", "PercentOfFeeToMConMCBooking")

            'foreach row in ownerextras...
            For Each dsrow In BookingRateDetails.dsExtras.Tables(0).Rows
                ' dsrow is declared As Object, so these field reads are late-bound. The stored
                ' percentage is converted to a fraction before it is applied.
                decPercentOfFeeToMConOwnerBooking = dsrow(strFieldName) / 100
                ' Each extra's commission is rounded on its own before it is added to the total,
                ' so the sum can differ by cents from rounding the combined figure. For example,
                ' 10 percent of 45.55 is 4.555, which rounds away from zero to 4.56.
                decMCExtraCommission += Math.Round(decPercentOfFeeToMConOwnerBooking * dsrow("TotalPrice"), 2, MidpointRounding.AwayFromZero)
            Next

            'MC Commission From Extras
            decNetCom = ExtrasTotalExTax - decMCExtraCommission

            ' decNetCom, computed just above, is the owner's share of the pre-tax extras total,
            ' and only the rental-only branch below uses it.
            lblTotalExtras.Text = decMCExtraCommission.ToString("0.00")

            'Booking fee
            Dim decBookingFee As Decimal = CDec(lblBookingFeeIncludingTax.Text)

            ' The whole pre-tax booking fee counts as MC commission, and a DBNull editor value
            ' counts as zero.
            Dim decBookingFeeComm As Decimal = If(IsDBNull(txtBaseBookingFeeAmount.EditValue), 0D, CDec(txtBaseBookingFeeAmount.EditValue))

            lblTotalBookingFee.Text = decBookingFeeComm.ToString("0.00")

            decTotalMCAmount = 0

            Dim decGrandTotalIncTaxes As Decimal = GrandTotalIncludingTax

            ' Agent commission counts only for a supersite agent booking where MC takes the
            ' payment. Val reads the label's leading numeric text and returns 0 when there is
            ' none. Because And is used rather than AndAlso, both conditions are always evaluated.
            Dim decAgentCommission As Double = If(Me.IsSupersiteAgentBooking And BookingRateDetails.PaymentTakenBy = ePaymentTakenBy.MC, Val(lblAgentCommission.Text.ToString), 0)

            'Cleaning Fee Commission
            Dim dblCleaningFee As Decimal = Val(txtBaseCleaningFeeAmount.EditValue.ToString)

            ' Only the percentage that matches the booking type is used. Being an Int32, it holds
            ' whole percentages only.
            Dim dblPercentOfCleanFeeToMConOwnerBooking As Int32 = If(BookingRateDetails.OwnerBooking, BookingRateDetails.PercentOfCleanFeeToMConOwnerBooking, BookingRateDetails.PercentOfCleanFeeToMConMCBooking)

            ' Example: 20 percent of a 150.00 cleaning fee gives 30.00 to MC, which leaves a net
            ' of 120.00 on the next line.
            Dim decCleanFeeComm As Decimal = Math.Round(dblPercentOfCleanFeeToMConOwnerBooking / 100 * dblCleaningFee, 2, MidpointRounding.AwayFromZero)

            Dim decCleaningNetCom As Decimal = dblCleaningFee - decCleanFeeComm

            lblMCCleanFee.Text = decCleanFeeComm.ToString("0.00")

            ' In this mode MC's amount is the sum of all commissions and the owner gets the rest
            ' of the grand total. Example: 180.00 + 4.56 + 25.00 + 0 + 30.00 = 239.56 to MC, so a
            ' 1500.00 grand total leaves 1260.44 to the owner.
            If BookingRateDetails.SendOnlyBaseOwnerAmountToOwnerAccount = False Then
                'MC To charge client the booking fee and extras so add these
                lblBookingFeeLabel.Visible = True
                ' The booking-fee and extras commission rows are shown only in this mode.
                lblTotalExtrasLabel.Visible = True

                lblTotalBookingFee.Visible = True
                lblTotalExtras.Visible = True

                ' decAgentCommission is a Double, so it is converted implicitly when it joins this
                ' Decimal sum.
                decTotalMCAmount = decCalculateMCCommission + decMCExtraCommission + decBookingFeeComm + decAgentCommission + decCleanFeeComm

                lblTotalMCAmount.Text = decTotalMCAmount.ToString("0.00")

                decAmountToOwner = decGrandTotalIncTaxes - decTotalMCAmount
                lblAmountToOwner.Text = decAmountToOwner.ToString("0.00")
            Else
                'MC Only to charge the rental
                lblBookingFeeLabel.Visible = False
                ' In rental-only mode these rows are hidden, because their amounts are not listed
                ' separately in the split.
                lblTotalExtrasLabel.Visible = False

                lblTotalBookingFee.Visible = False
                lblTotalExtras.Visible = False

                ' The owner's amount is built up from the net items: base rental, net cleaning
                ' fee, net extras and pool heat, less the rental commission and agent commission.
                ' Example: 1200.00 + 120.00 + 40.99 + 100.00 - 180.00 - 0 = 1280.99.
                decAmountToOwner = Val(txtBaseRentalAmount.EditValue.ToString) + decCleaningNetCom + decNetCom + Val(txtBasePoolHeatAmount.EditValue.ToString) - decCalculateMCCommission - decAgentCommission

                lblAmountToOwner.Text = decAmountToOwner.ToString("0.00")
                ' MC is left with everything else in the grand total, which includes all taxes and
                ' the booking fee.
                decTotalMCAmount = decGrandTotalIncTaxes - decAmountToOwner

                lblTotalMCAmount.Text = decTotalMCAmount.ToString("0.00")

            End If

        End If
    End Sub

    ''' <summary>
    ''' Every base-amount handler runs these three steps in this order. The split is recalculated
    ''' last, after the item's tax labels and the grand totals.
    ''' </summary>
    Private Sub txtBaseRentalAmount_EditValueChanged(sender As System.Object, e As EventArgs) Handles txtBaseRentalAmount.EditValueChanged
        CalcRentalAmountTaxes()
        CalcGrandTotals()
        CalculateMCAndOwnerAmounts()
    End Sub

    Sub CalcRentalAmountTaxes()
        ' A DBNull editor value counts as zero. Any other value is converted to Decimal
        ' implicitly, so non-numeric input would throw here.
        Dim decNetRent As Decimal = If(IsDBNull(txtBaseRentalAmount.EditValue), 0, txtBaseRentalAmount.EditValue)

        lblAgentRentalRate.Text = decNetRent.ToString("0.00")

        ' A tax applies only when its rental flag is set and the booking is not tax exempt. Each
        ' tax is rounded separately. Example: a 6.5 percent Tax1 on 1200.00 gives 78.00, while
        ' with TaxExempt set all three taxes are 0.
        Dim decTax1 As Decimal = If(BookingRateDetails.ChargeTax1OnRental = True And BookingRateDetails.TaxExempt = False, Math.Round(BookingRateDetails.Tax1Percent / 100 * decNetRent, 2, MidpointRounding.AwayFromZero), 0D)
        Dim decTax2 As Decimal = If(BookingRateDetails.ChargeTax2OnRental = True And BookingRateDetails.TaxExempt = False, Math.Round(BookingRateDetails.Tax2Percent / 100 * decNetRent, 2, MidpointRounding.AwayFromZero), 0D)
        Dim decTax3 As Decimal = If(BookingRateDetails.ChargeTax3OnRental = True And BookingRateDetails.TaxExempt = False, Math.Round(BookingRateDetails.Tax3Percent / 100 * decNetRent, 2, MidpointRounding.AwayFromZero), 0D)

        Dim decTotalTax As Decimal = decTax1 + decTax2 + decTax3
        Dim decAmtIncludingTax As Decimal = decNetRent + decTotalTax

        lblRentalTax1.Text = Format(decTax1, "0.00")
        lblRentalTax2.Text = Format(decTax2, "0.00")
        lblRentalTax3.Text = Format(decTax3, "0.00")
        lblRentalTotalTax.Text = Format(decTotalTax, "0.00")
        ' These labels show the rental tax breakdown as two-decimal text.
        lblRentalIncludingTax.Text = Format(decAmtIncludingTax, "0.00")
    End Sub

    Private Sub txtBaseCleaningFeeAmount_EditValueChanged(sender As System.Object, e As EventArgs) Handles txtBaseCleaningFeeAmount.EditValueChanged
        CalcCleaningFeeTaxes()
        CalcGrandTotals()
        CalculateMCAndOwnerAmounts()
    End Sub

    ''' <summary>
    ''' Same calculation as the rental taxes, but driven by the cleaning-fee flags. The editor value
    ''' is null-guarded in the same way.
    ''' </summary>
    Sub CalcCleaningFeeTaxes()
        Dim decNetRent As Decimal = If(IsDBNull(txtBaseCleaningFeeAmount.EditValue), 0, txtBaseCleaningFeeAmount.EditValue)

        Dim decTax1 As Decimal = If(BookingRateDetails.ChargeTax1OnCleanFee = True And BookingRateDetails.TaxExempt = False, Math.Round(BookingRateDetails.Tax1Percent / 100 * decNetRent, 2, MidpointRounding.AwayFromZero), 0D)
        Dim decTax2 As Decimal = If(BookingRateDetails.ChargeTax2OnCleanFee = True And BookingRateDetails.TaxExempt = False, Math.Round(BookingRateDetails.Tax2Percent / 100 * decNetRent, 2, MidpointRounding.AwayFromZero), 0D)
        Dim decTax3 As Decimal = If(BookingRateDetails.ChargeTax3OnCleanFee = True And BookingRateDetails.TaxExempt = False, Math.Round(BookingRateDetails.Tax3Percent / 100 * decNetRent, 2, MidpointRounding.AwayFromZero), 0D)

        Dim decTotalTax As Decimal = decTax1 + decTax2 + decTax3
        Dim decAmtIncludingTax As Decimal = decNetRent + decTotalTax

        lblCleaningTax1.Text = Format(decTax1, "0.00")
        lblCleaningTax2.Text = Format(decTax2, "0.00")
        lblCleaningTax3.Text = Format(decTax3, "0.00")
        lblCleaningTotalTax.Text = Format(decTotalTax, "0.00")
        lblCleaningIncludingTax.Text = Format(decAmtIncludingTax, "0.00")
    End Sub

    Private Sub txtBaseBookingFeeAmount_EditValueChanged(sender As System.Object, e As EventArgs) Handles txtBaseBookingFeeAmount.EditValueChanged
        CalcBookingFeeTaxes()
        CalcGrandTotals()
        CalculateMCAndOwnerAmounts()
    End Sub

    ''' <summary>
    ''' Same calculation as the rental taxes, using the booking-fee flags.
    ''' </summary>
    Sub CalcBookingFeeTaxes()
        Dim decNetRent As Decimal = If(IsDBNull(txtBaseBookingFeeAmount.EditValue), 0, txtBaseBookingFeeAmount.EditValue)

        Dim decTax1 As Decimal = If(BookingRateDetails.ChargeTax1OnBookingFee = True And BookingRateDetails.TaxExempt = False, Math.Round(BookingRateDetails.Tax1Percent / 100 * decNetRent, 2, MidpointRounding.AwayFromZero), 0D)
        Dim decTax2 As Decimal = If(BookingRateDetails.ChargeTax2OnBookingFee = True And BookingRateDetails.TaxExempt = False, Math.Round(BookingRateDetails.Tax2Percent / 100 * decNetRent, 2, MidpointRounding.AwayFromZero), 0D)
        Dim decTax3 As Decimal = If(BookingRateDetails.ChargeTax3OnBookingFee = True And BookingRateDetails.TaxExempt = False, Math.Round(BookingRateDetails.Tax3Percent / 100 * decNetRent, 2, MidpointRounding.AwayFromZero), 0D)

        Dim decTotalTax As Decimal = decTax1 + decTax2 + decTax3
        Dim decAmtIncludingTax As Decimal = decNetRent + decTotalTax

        lblBookingFeeTax1.Text = Format(decTax1, "0.00")
        lblBookingFeeTax2.Text = Format(decTax2, "0.00")
        lblBookingFeeTax3.Text = Format(decTax3, "0.00")
        lblBookingFeeTotalTax.Text = Format(decTotalTax, "0.00")
        ' CalculateMCAndOwnerAmounts parses this label back with CDec, so it must keep holding
        ' numeric text.
        lblBookingFeeIncludingTax.Text = Format(decAmtIncludingTax, "0.00")
    End Sub

    Private Sub txtBasePoolHeatAmount_EditValueChanged(sender As System.Object, e As EventArgs) Handles txtBasePoolHeatAmount.EditValueChanged
        CalcPoolHeatTaxes()
        CalcGrandTotals()
        CalculateMCAndOwnerAmounts()
    End Sub

    ''' <summary>
    ''' Same calculation as the rental taxes, using the pool-heat flags.
    ''' </summary>
    Sub CalcPoolHeatTaxes()
        Dim decNetRent As Decimal = If(IsDBNull(txtBasePoolHeatAmount.EditValue), 0, txtBasePoolHeatAmount.EditValue)

        Dim decTax1 As Decimal = If(BookingRateDetails.ChargeTax1OnPoolHeat = True And BookingRateDetails.TaxExempt = False, Math.Round(BookingRateDetails.Tax1Percent / 100 * decNetRent, 2, MidpointRounding.AwayFromZero), 0D)
        Dim decTax2 As Decimal = If(BookingRateDetails.ChargeTax2OnPoolHeat = True And BookingRateDetails.TaxExempt = False, Math.Round(BookingRateDetails.Tax2Percent / 100 * decNetRent, 2, MidpointRounding.AwayFromZero), 0D)
        Dim decTax3 As Decimal = If(BookingRateDetails.ChargeTax3OnPoolHeat = True And BookingRateDetails.TaxExempt = False, Math.Round(BookingRateDetails.Tax3Percent / 100 * decNetRent, 2, MidpointRounding.AwayFromZero), 0D)

        Dim decTotalTax As Decimal = decTax1 + decTax2 + decTax3
        Dim decAmtIncludingTax As Decimal = decNetRent + decTotalTax

        lblPoolHeatTax1.Text = Format(decTax1, "0.00")
        lblPoolHeatTax2.Text = Format(decTax2, "0.00")
        lblPoolHeatTax3.Text = Format(decTax3, "0.00")
        lblPoolHeatTotalTax.Text = Format(decTotalTax, "0.00")
        lblPoolHeatIncludingTax.Text = Format(decAmtIncludingTax, "0.00")
    End Sub

    Private Sub btnAddExtra_Click(sender As System.Object, e As EventArgs) Handles btnAddExtra.Click
        ' Pending base-rate edits are saved before the menu of available extras opens.
        Me.SaveBaseRates(False)
        PopupMenuBookedItems.ShowPopup(Cursor.Position)
    End Sub

    Private Sub PopupMenuBookedItems_BeforePopup(ByVal sender As Object, ByVal e As CancelEventArgs) Handles PopupMenuBookedItems.BeforePopup
        ' A Static local inside an instance method keeps its value for each form instance, so the
        ' menu is filled only once. The flag is set even when the fetch fails, so a failed load is
        ' not retried while the form stays open.
        Static blnPopulated As Boolean = False
        If blnPopulated = False Then
            Try
                Me.Cursor = Cursors.WaitCursor

                'Get additions
                Dim dsAdditions As DataSet = General.VS.GetQuoteAdditions(General.Username, General.Password, General.UserID, 0, BookingRateDetails.PropertyID)

                'Add to popup menu
                For Each dr As DataRow In dsAdditions.Tables(0).Rows
                    Dim itmPopup As New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, dr.Item("ItemDescription"))
                    ' Each item's Id is the addition ID from the service. The Tag marks the item
                    ' so that BarManager1_ItemClick can tell these items apart from the form's
                    ' other bar items.
                    itmPopup.Id = dr.Item("ID")
                    itmPopup.Tag = "BookingPopup"
                    PopupMenuBookedItems.ItemLinks.Add(itmPopup)
                Next

                Me.Cursor = Cursors.Default

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                General.MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

            blnPopulated = True
        End If
    End Sub

    Private Sub BarManager1_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarManager1.ItemClick
        'Ignore if demo mode
        If General.DemoMode = True Then Exit Sub
        'Check for inventory related items
        Try
            ' Tag is an Object, so this comparison is late-bound. Items without this tag are
            ' ignored.
            If e.Item.Tag = "BookingPopup" Then
                Dim intAdditionID As Integer = e.Item.Id

                Me.Cursor = Cursors.WaitCursor

                'First, call web service to add new extra
                Dim intQuoteAddID As Integer = General.VS.AddBookedQuoteAddition(General.Username, General.Password, General.UserID, BookingRateDetails.PropertyID, BookingRateDetails.BookingID, intAdditionID, Me.BSBaseRates.Current("BaseRentalAmount"))
                'Some feedback
                Me.Cursor = Cursors.Default

                'If intQuoteAddID > 0 then we are successful
                If intQuoteAddID > 0 Then
                    'Set the datasource to the saved Booked. Quote_Addition_ID
                    Me.GetBookingDetails()
                    ' After the reload, the grid is moved to the newly added extra by matching the
                    ' ID the service returned.
                    Me.BSExtras.Position = BSExtras.Find("QuoteAdditionBookedID", intQuoteAddID)
                    ' Setting this tells the calling form that totals depending on the rates may
                    ' need recalculating.
                    Me.BaseRatesUpdated = True
                Else
                    Me.Cursor = Cursors.Default
                    General.MsgBoxDX("Error adding item. Zero value returned.", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error adding item: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    Private Sub btnDeleteExtra_Click(sender As System.Object, e As EventArgs) Handles btnDeleteExtra.Click
        DeleteExtra()
    End Sub
    Public Sub DeleteExtra()
        'Ignore if demo mode
        If General.DemoMode = True Then Exit Sub
        Me.SaveBaseRates(False)

        'Delete Booked Job
        If Me.BSExtras.Position >= 0 Then
            ' The ID and description are read before the prompt, while the current row is certain
            ' to be the one the user chose.
            Dim intQuoteAdditionID As Integer = Me.BSExtras.Current("QuoteAdditionBookedID")
            Dim strPrompt As String = "Are you sure you want to remove '" & Me.BSExtras.Current("ItemDescription") & "'?"
            ' Only Yes goes ahead; No and Cancel both leave the extra in place.
            If General.MsgBoxDX(strPrompt, "Confirm", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
                Dim strResult As String
                Try
                    strResult = General.VS.DeleteBookedQuoteAddition(General.Username, General.Password, General.UserID, BookingRateDetails.PropertyID, BookingRateDetails.BookingID, intQuoteAdditionID)
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    General.MsgBoxDX("Error deleting extra: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' When the service call throws, the booking is not reloaded and
                    ' BaseRatesUpdated is left unchanged.
                    Exit Sub
                End Try
                Me.Cursor = Cursors.Default

                ' The booking is reloaded and the flag set even when the service returns an error
                ' message, and that message is shown after the reload.
                Me.GetBookingDetails()
                Me.BaseRatesUpdated = True

                If strResult <> "" Then
                    General.MsgBoxDX("Error deleting extra: " & strResult, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If

    End Sub

    Private Sub btnSaveEditExtra_Click(sender As System.Object, e As EventArgs) Handles btnSaveEditExtra.Click
        'Ignore if demo mode
        If General.DemoMode = True Then
            btnEditExtra.HideDropDown()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Both percentages start from the current extra's row. Only the one matching the
            ' booking type is replaced by the edited value, and the other is sent back unchanged.
            ' CInt rounds a fractional entry to the nearest whole number, with halves going to the
            ' even number.
            Dim intMConCommission As Integer = Me.BSExtras.Current("PercentOfFeeToMConMCBooking")
            Dim intMConCommissionOwnerBooking As Integer = Me.BSExtras.Current("PercentOfFeeToMConOwnerBooking")

            If BookingRateDetails.OwnerBooking = True Then
                intMConCommissionOwnerBooking = CInt(txtEditExtraPercentToMC.EditValue)
            Else
                intMConCommission = CInt(txtEditExtraPercentToMC.EditValue)
            End If

            ' Price and quantity are passed straight from the editors, and an empty string back
            ' from the service means success.
            Dim strResult As String = General.VS.SaveExtra(General.Username, General.Password, General.UserID, BookingRateDetails.BookingID, Me.BSExtras.Current("QuoteAdditionBookedID"), txtEditExtraPrice.EditValue, txtEditExtraQty.EditValue, intMConCommission, intMConCommissionOwnerBooking)
            Me.Cursor = Cursors.Default

            If strResult = "" Then
                Me.GetBookingDetails()
                ' The split is recalculated explicitly after the reload so the labels reflect the
                ' edited extra.
                Call CalculateMCAndOwnerAmounts()
                'Now that it is done, set this value to tell the calling form the rates have been updated so it can re calc and reset the reports if necessary
                Me.BaseRatesUpdated = True
            Else
                General.MsgBoxDX("Error saving Extra: " & strResult, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error saving Extra: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

        ' The dropdown is closed whether the save succeeded or failed.
        btnEditExtra.HideDropDown()
    End Sub

    ''' <summary>
    ''' Rates are saved before guest payments when the form closes, including when it is closed by
    ''' btnClose.
    ''' </summary>
    Private Sub frmBookingRates_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Call update information
        Me.SaveBaseRates(False)
        Me.SaveGuestPayments()
        'Ensure any disposable objects on the form are discarded
        Map1.Dispose()
    End Sub

    ''' <summary>
    ''' Set to True after any successful save or change to the extras, and never reset to False in
    ''' this code.
    ''' </summary>
    Public Property BaseRatesUpdated As Boolean
        Get
            Return _BaseRatesUpdated
        End Get
        Set(ByVal value As Boolean)
            _BaseRatesUpdated = value
        End Set
    End Property

    ''' <summary>
    ''' With ForceReload set, the booking is reloaded after a successful save. Otherwise the bound
    ''' data is kept as it is.
    ''' </summary>
    Public Sub SaveBaseRates(ForceReload As Boolean)
        Try
            ' EndEdit moves pending grid edits into the rows so HasChanges can see them. Any
            ' exception here returns without saving. An empty rate table returns silently, and
            ' any other error is shown.
            BookingRateDetails.dsBookingRateDetails.Tables(0).Rows(0).EndEdit()
            Me.BSBaseRates.EndEdit()
            Me.BSExtras.EndEdit()

        Catch ex As Exception
            If Not TypeOf ex Is IndexOutOfRangeException Then General.MsgBoxDX("Error saving rates: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End Try

        'Ignore if demo mode
        If General.DemoMode = True Then Exit Sub

        ' Only changed rows are sent, through GetChanges. In demo mode the edits are still
        ' committed to the rows above but are never sent.
        If BookingRateDetails.dsBookingRateDetails.HasChanges Then
            Me.Cursor = Cursors.WaitCursor
            Dim strResult As String = General.VS.SaveBookingBaseRates(General.Username, General.Password, General.UserID, General.eUser.AccessControl.UserID, BookingRateDetails.PropertyID, BookingRateDetails.BookingID, BookingRateDetails.dsBookingRateDetails.GetChanges())
            Me.Cursor = Cursors.Default

            If strResult = "" Then
                ' Accepting the changes clears HasChanges so the same edits are not sent again. On
                ' an error they stay pending and go out with the next save.
                BookingRateDetails.dsBookingRateDetails.AcceptChanges()
                If ForceReload = True Then Me.GetBookingDetails()
                'Now that it is done, set this value to tell the calling form the rates have been updated so it can re calc and reset the reports if necessary
                Me.BaseRatesUpdated = True

            Else
                'An error occured! Popup to user
                General.MsgBoxDX(strResult, "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If

    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As EventArgs) Handles btnClose.Click
        ' Closing raises FormClosing, which saves base rates and guest payments.
        Me.Close()
    End Sub

    Private Sub btnEditExtra_ShowDropDownControl(sender As Object, e As ShowDropDownControlEventArgs) Handles btnEditExtra.ShowDropDownControl
        ' Pending edits are saved before the dropdown reads the current extra's values.
        Call SaveBaseRates(False)

        'Populate dropdown/datasource
        If Me.BSExtras.Position >= 0 Then
            Me.lblEditItem.Text = Me.BSExtras.Current("ItemDescription")
            Me.txtEditExtraPrice.Text = Me.BSExtras.Current("ItemPrice")
            Me.txtEditExtraQty.Text = Me.BSExtras.Current("Qty")
            Dim intMConCommissionOwnerBooking As Integer = Me.BSExtras.Current("PercentOfFeeToMConOwnerBooking")
            Dim intMConCommission As Integer = Me.BSExtras.Current("PercentOfFeeToMConMCBooking")

            ' The percentage shown is chosen by booking type, which is the same field
            ' btnSaveEditExtra_Click overwrites when saving.
            Me.txtEditExtraPercentToMC.EditValue = If(BookingRateDetails.OwnerBooking = True, intMConCommissionOwnerBooking, intMConCommission)
        Else
            ' With no extra selected the dropdown is not shown, so btnSaveEditExtra_Click can be
            ' reached only with a current row.
            e.Allow = False
        End If
    End Sub

End Class
