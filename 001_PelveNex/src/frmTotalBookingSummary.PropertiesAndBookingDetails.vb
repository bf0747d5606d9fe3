' Code-behind for the booking/quote summary form, covering its properties and the loading of one
' booking's rate details. Assigning BookingID fetches the booking from the web service through
' GetBookingDetails, which sets the quote, owner and agent flags. It binds the base-rate editors,
' labels the taxes and works out the totals before the title and MC/owner amounts are refreshed.
' Per-component tax calculations write their results into labels, and CalcGrandTotals adds those
' labels to the extras rows to produce the grand totals. Many property setters do more than store
' a value: they show, hide, enable or disable controls according to the booking and the current
' user's flags.
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Web.Services.Protocols
Imports System.Net.Mail
Imports System.Windows.Forms.ToolTip
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports PelveNex.CylavioWS
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports PelveNex.Windows_International
Imports DevExpress.XtraMap
Imports System.ComponentModel

Partial Public Class frmTotalBookingSummary
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' True for the whole of GetBookingDetails, so that other code can tell values are being loaded
    ''' rather than edited by the user.
    ''' </summary>
    Private LoadingData As Boolean = False
    ''' <summary>
    ''' The latest details returned by the web service; GetBookingDetails replaces it on every load,
    ''' and the BindingSources below are pointed at its tables.
    ''' </summary>
    Private BookingRateDetails As New sBookingRateDetails
    Private BSExtras As New BindingSource
    Private dsGuestPayments As New DataSet
    ''' <summary>
    ''' The editors are bound to this source only once, by BindBookingDetails; later loads just swap
    ''' its DataSource, so the existing bindings follow the new table.
    ''' </summary>
    Private BSBaseRates As New BindingSource

    Public Sub New()
        Dim provider As DevExpress.XtraMap.BingMapDataProvider
        Dim layer As DevExpress.XtraMap.ImageTilesLayer

        InitializeComponent()

        ' The base rental editor shows and accepts four decimal places when the user's settings
        ' ask for four-decimal rates, and two otherwise.
        If General.eUser.UseFourDPRates Then
            txtBaseRentalAmount.Properties.DisplayFormat.FormatString = "0.0000"
            txtBaseRentalAmount.Properties.Mask.EditMask = "n4"
        Else
            txtBaseRentalAmount.Properties.DisplayFormat.FormatString = "0.00"
            txtBaseRentalAmount.Properties.Mask.EditMask = "n2"
        End If

        ' The first reminder option gets DBNull as its value, so that a null field value selects
        ' that option.
        radSendAutoBalanceDueReminder.Properties.Items(0).Value = DBNull.Value

        ' The map's first layer is an image tile layer backed by a Bing provider, and it is given
        ' the key held in the user's settings.
        layer = CType(Map1.Layers(0), DevExpress.XtraMap.ImageTilesLayer)
        provider = CType(layer.DataProvider, DevExpress.XtraMap.BingMapDataProvider)
        provider.BingKey = General.eUser.BingMapsKey

        pnlAOACategory.Enabled = General.eUser.AOAEnabed
    End Sub

#Region "Properties"

    Public Property BRD() As sBookingRateDetails
        Get
            Return _BRD
        End Get
        Set(ByVal value As sBookingRateDetails)
            _BRD = value
        End Set
    End Property

    Private Property ExtrasTotalIncTax() As Decimal
        Get
            Return _ExtrasTotalIncTax
        End Get
        Set(ByVal value As Decimal)
            _ExtrasTotalIncTax = value
        End Set
    End Property

    Private Property ExtrasTotalExTax() As Decimal
        Get
            Return _ExtrasTotalExTax
        End Get
        Set(ByVal value As Decimal)
            _ExtrasTotalExTax = value
        End Set
    End Property


    ''' <summary>
    ''' Setting this changes the form between quote and booking layouts, and it calls SetFormTitle,
    ''' which reads BRD, so BRD must already be assigned.
    ''' </summary>
    Public Property IsQuote() As Boolean
        Get
            Return _IsQuote
        End Get
        Set(ByVal Value As Boolean)
            _IsQuote = Value
            SetFormTitle()
            grpQuote.Visible = IsQuote
            tbGuestPayments.PageVisible = Not IsQuote
            btnSendToOwnerAccount.Enabled = Not IsQuote
            ' With the accounts module enabled, the owner-account button stays disabled even for
            ' bookings that are not quotes.
            If General.eUser.AccountsModuleEnabled Then
                btnSendToOwnerAccount.Enabled = False
            End If
            tbArrivalInformation.PageVisible = Not IsQuote
            lblThisIsAQuote.Visible = Value
            If Value Then lblBookingIDlabel.Text = "Quote ID" Else lblBookingIDlabel.Text = "Booking ID"
        End Set
    End Property

    Public Sub SetFormTitle()
        ' Builds a title such as "Booking ID 1234, Guest Name, Arrive " followed by the arrival
        ' date in the culture's short date format, with " (Tentative)" added for tentative
        ' bookings.
        Me.Text = IIf(IsQuote, "Quote ID ", "Booking ID ") & BookingID & ", " & BRD.GuestName & ", Arrive " & Format$(BRD.dtDateFrom, "d") & IIf(BRD.Tentitive, " (Tentative)", "")
    End Sub

    ''' <summary>
    ''' These Base... setters write both the backing field and the editor; CalcGrandTotals reads the
    ''' editors, not the fields.
    ''' </summary>
    Public Property BaseRentalAmount() As Decimal
        Get
            Return _BaseRentalAmount
        End Get
        Set(ByVal value As Decimal)
            _BaseRentalAmount = value
            txtBaseRentalAmount.EditValue = value

        End Set
    End Property

    Public Property BaseCleaningFeeAmount() As Decimal
        Get
            Return _BaseCleaningFeeAmount
        End Get
        Set(ByVal value As Decimal)
            _BaseCleaningFeeAmount = value
            txtBaseCleaningFeeAmount.EditValue = value
        End Set
    End Property

    Public Property BasePoolHeatAmount() As Decimal
        Get
            Return _BasePoolHeatAmount
        End Get
        Set(ByVal value As Decimal)
            _BasePoolHeatAmount = value
            txtBasePoolHeatAmount.EditValue = value
        End Set
    End Property

    Public Property BaseBookingFeeAmount() As Decimal
        Get
            Return _BaseBookingFeeAmount
        End Get
        Set(ByVal value As Decimal)
            _BaseBookingFeeAmount = value
            txtBaseBookingFeeAmount.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning an ID reloads everything: GetBookingDetails runs under a wait cursor, after which
    ''' the title and the MC/owner amounts are recalculated from the new details.
    ''' </summary>
    Public Property BookingID() As Object
        Get
            Return BID
        End Get
        Set(ByVal value As Object)
            [BID] = value


            Me.Cursor = Cursors.WaitCursor
            GetBookingDetails()

            Me.Cursor = Cursors.Default

            SetFormTitle()
            CalculateMCAndOwnerAmounts()

        End Set
    End Property

    ''' <summary>
    ''' Reads the total back from its label, so it reflects the last CalcGrandTotals run; text that
    ''' does not parse yields 0.
    ''' </summary>
    Public ReadOnly Property GrandTotalIncludingTax() As Decimal
        Get
            Dim result As Decimal
            Decimal.TryParse(lblGrandTotalIncludingTax.Text, result)
            Return result
        End Get
    End Property

    ''' <summary>
    ''' For owner bookings viewed by a non-MC user, the booking-fee, owner-account, MC/owner and
    ''' live card payment controls are locked or hidden; in every other case they are shown.
    ''' </summary>
    Private Property OwnerBooking() As Boolean
        Get
            Return _OwnerBooking
        End Get
        Set(ByVal Value As Boolean)
            _OwnerBooking = Value
            If General.eUser.MC = False And OwnerBooking = True Then
                txtBaseBookingFeeAmount.Enabled = False
                btnRecalculateBookingFee.Visible = False
                btnSendToOwnerAccount.Visible = False
                grpMCOwnerAmount.Enabled = False


                btnTakeLiveCardPayment.Visible = False
            Else
                lblBookingFee.Visible = True
                txtBaseBookingFeeAmount.Visible = True
                lblBookingFeeTax1.Visible = True
                lblBookingFeeTax2.Visible = True
                lblBookingFeeTax3.Visible = True
                lblBookingFeeTotalTax.Visible = True
                lblBookingFeeIncludingTax.Visible = True

                btnRecalculateBookingFee.Visible = True
                btnSendToOwnerAccount.Visible = True

                btnTakeLiveCardPayment.Visible = True
                ' Without the right to view MC/owner rates, the group stays visible but is moved
                ' to Left 10000, which places it off the visible area of the form.
                If General.eUser.AccessControl.BM_ViewMCOwnerRates Then
                    grpMCOwnerAmount.Left = 640
                Else
                    grpMCOwnerAmount.Left = 10000
                End If
            End If
            ' The tax-applies-to button and payment deletion are available only to MC users,
            ' whatever the booking type.
            If General.eUser.MC Then btnTaxAppliesTo.Visible = True Else btnTaxAppliesTo.Visible = False
            btnDeletePayment.Enabled = General.eUser.MC
        End Set
    End Property

    ''' <summary>
    ''' The agent rate group is shown only when the value is True, the booking is not an owner
    ''' booking, its category is not 152 and the payment is taken by the MC. This reads OwnerBooking
    ''' and BookingRateDetails, so both must be set before it.
    ''' </summary>
    Public Property IsSupersiteAgentBooking() As Boolean
        Get
            Return _IsSupersiteAgentBooking
        End Get
        Set(ByVal Value As Boolean)
            _IsSupersiteAgentBooking = Value

            If OwnerBooking = True Or BookingRateDetails.BookingCategoryID = 152 Then
                grpAgentRateDetails.Visible = False
            Else
                If BookingRateDetails.PaymentTakenBy = ePaymentTakenBy.MC Then
                    grpAgentRateDetails.Visible = Value
                Else
                    grpAgentRateDetails.Visible = False
                End If
            End If


        End Set
    End Property

    Public Property BookingCategory() As Integer
        Get
            Return _BookingCategory
        End Get
        Set(ByVal Value As Integer)
            _BookingCategory = Value
            ' Category 56 locks the rate, extras and back-calculation controls for non-admin
            ' users; for any other category this setter changes no controls.
            If BookingCategory = 56 And General.eUser.IsCylavioAdmin = False Then
                grpBookingRates.Enabled = False
                grpUpdateExtras.Enabled = False
                btnCalcBackwardsFromGrandTotal.Enabled = False

            End If

        End Set
    End Property

    Public ReadOnly Property OwnerAmount() As Decimal
        Get
            Return _OwnerAmount
        End Get
    End Property

    ''' <summary>
    ''' Admin users can never be put into read-only mode, because the incoming value is forced to
    ''' False before it is stored.
    ''' </summary>
    Public Property IsReadOnly() As Boolean
        Get
            Return _IsReadOnly
        End Get
        Set(ByVal Value As Boolean)
            If General.eUser.IsCylavioAdmin Then Value = False
            _IsReadOnly = Value
            If Value = True Then
                grpUpdateExtras.Enabled = False
                btnCalcBackwardsFromGrandTotal.Enabled = False
                grpQuote.Enabled = False
                grpBookingRates.Enabled = False
                grpAgentRateDetails.Enabled = False
                btnTaxAppliesTo.Enabled = False
            Else
                grpUpdateExtras.Enabled = True
                btnCalcBackwardsFromGrandTotal.Enabled = True
                grpQuote.Enabled = True
                grpBookingRates.Enabled = True
                grpAgentRateDetails.Enabled = True
                btnTaxAppliesTo.Enabled = True
            End If
        End Set
    End Property

    Public Property BookingType() As eBookingType
        Get
            Return _BookingType
        End Get
        Set(ByVal value As eBookingType)
            _BookingType = value
        End Set
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Loads one booking and configures the whole form. The order of the steps matters: BRD before
    ''' IsQuote (the title reads it), OwnerBooking before IsSupersiteAgentBooking, bindings and tax
    ''' labels before the totals are calculated.
    ''' </summary>
    Public Sub GetBookingDetails()

        LoadingData = True

        Dim s As String = "Start"

        ' Fetches the details for the current BID from the web service, passing the signed-in
        ' user's credentials.
        BookingRateDetails = General.VS.GetBookingRateDetails(General.Username, General.Password, General.UserID, BID)

        BRD = BookingRateDetails


        ' A returned BookingID of 0 is treated as a failed load: the user is told, BID is reset to
        ' 0, the form closes and nothing else is configured.
        If BookingRateDetails.BookingID = 0 Then
            MsgBoxDX("Error retrieving details. Quote / BookingID = 0", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.BID = 0
            Me.Close()
            Exit Sub
        End If


        If BookingRateDetails.BookingType = CylavioWS.eBookingType.OutboundBooking Then
            General.ShowRentalExchangeMessage()
        End If

        ' Appointment type 6 marks a quote; every other type is treated as a booking.
        Select Case BookingRateDetails.AppointmentType
            Case 6
                IsQuote = True
            Case Else
                IsQuote = False
        End Select


        grpTentitiveBooking.Visible = BRD.Tentitive
        btnMakeTentitive.Visible = Not BRD.Tentitive

        ' Cancelled bookings hide both the tentative group and the make-tentative button, whatever
        ' the tentative flag says.
        If BookingRateDetails.Cancelled Then
            grpTentitiveBooking.Visible = False : btnMakeTentitive.Visible = False
        End If

        ' The fixed-amount commission option shows the booking's currency symbol, for example
        ' "Fixed Amount ($)".
        radUseCalculatedMCCommission.Properties.Items(0).Description = "Fixed Amount (" & BookingRateDetails.CurrencySymbol & ")"


        OwnerBooking = BookingRateDetails.OwnerBooking
        IsSupersiteAgentBooking = BookingRateDetails.IsSupersiteAgentBooking

        BSExtras.DataSource = BookingRateDetails.dsExtras.Tables("Extras")
        BSBaseRates.DataSource = BookingRateDetails.dsBookingRateDetails.Tables(0)

        GridControlExtras.DataSource = BSExtras



        ' BindBookingDetails adds bindings only on its first call, so a reload relies on the
        ' BSBaseRates DataSource swap above.
        BindBookingDetails()

        UpdateTaxLabels()
        CalcBookingFigures()
        ' The stay dates come from the first row of the base-rate table, so that table must
        ' contain at least one row.
        DateFrom = BookingRateDetails.dsBookingRateDetails.Tables(0).Rows(0)("DateFrom")
        DateTo = BookingRateDetails.dsBookingRateDetails.Tables(0).Rows(0)("DateTo")

        If BookingRateDetails.PoolHeat Then
            btnAddRemovePoolHeat.Text = "Remove"
        Else
            btnAddRemovePoolHeat.Text = "Add"
        End If

        dteTentitiveExpireDate.EditValue = BRD.TentitiveExpireDate.Date

        Me.BookingCategory = BookingRateDetails.BookingCategoryID
        _OwnerAmount = BookingRateDetails.OwnerAmount

        If General.eUser.AOAEnabed Then
            Dim ds As DataSet = General.VS.GetAOACategories(General.Username, General.Password, General.UserID)
            gleAOACategory.Properties.DataSource = ds.Tables(0)
        End If

        ' The form becomes read-only when the MC may not edit the booking, or when it is a quote
        ' (type 6) created as an old-style agent booking.
        If BookingRateDetails.CanMCEditBooking = False _
              Or (BookingRateDetails.AppointmentType = 6 And BookingRateDetails.IsOldStyleAgentBooking) Then
            IsReadOnly = True
        Else
            IsReadOnly = False
        End If

        ' Balance-due settings are locked on supersite agent bookings made by another agent,
        ' unless the current user is an admin.
        If BookingRateDetails.IsSupersiteAgentBooking And BookingRateDetails.BookingAgentUserID <> General.UserID And General.eUser.IsCylavioAdmin = False Then
            grpBalanceDue.Enabled = False
        Else
            grpBalanceDue.Enabled = True
        End If

        ' Outbound bookings disable rate editing, extras pricing, payments and MC/owner split
        ' controls, and they hide the agent and MC/owner groups.
        If BRD.BookingType = CylavioWS.eBookingType.OutboundBooking Then
            grpOther.Enabled = False
            grpAgentRateDetails.Visible = False
            grpMCOwnerAmount.Visible = False
            txtBaseRentalAmount.Enabled = False
            txtBaseCleaningFeeAmount.Enabled = False
            txtBaseBookingFeeAmount.Enabled = False
            txtBasePoolHeatAmount.Enabled = False

            btnAddRemovePoolHeat.Enabled = False
            btnDeleteQuoteAndClose.Enabled = False
            btnTakeLiveCardPayment.Enabled = False
            btnTaxAppliesTo.Enabled = False


            btnRecalculateBookingFee.Enabled = False
            txtEditExtraPrice.Enabled = False


            pnlExtrasMCSplit.Visible = False


            radPaymentMethod.Enabled = False
        End If

        ' The arrival tab is enabled for any booking that is not outbound, and for outbound
        ' bookings only when the agent may see MC and property details.
        tbArrivalInformation.PageEnabled = Not (BRD.BookingType = CylavioWS.eBookingType.OutboundBooking) Or BRD.CanAgentSeeMCAndPropertyDetails

        ' For non-MC users this runs after IsQuote, so the arrival tab ends up hidden even on a
        ' booking.
        If General.eUser.MC = False Then
            grpBalanceDue.Visible = False
            lblPaymentMethod.Visible = False
            radPaymentMethod.Visible = False
            tbArrivalInformation.PageVisible = False
        End If

        LoadingData = False
    End Sub

    ''' <summary>
    ''' Copies the three tax names and rates onto every label and grid column that shows them; a tax
    ''' whose name is blank or only spaces has all of its controls hidden.
    ''' </summary>
    Public Sub UpdateTaxLabels()

        lblTax1.Text = BookingRateDetails.TaxLabels.Tax1
        lblTax2.Text = BookingRateDetails.TaxLabels.Tax2
        lblTax3.Text = BookingRateDetails.TaxLabels.Tax3

        ' The rates are shown as percentages, so a Tax1Percent of 6 displays as "6%".
        lblTax1Rate.Text = BookingRateDetails.Tax1Percent & "%"
        lblTax2Rate.Text = BookingRateDetails.Tax2Percent & "%"
        lblTax3Rate.Text = BookingRateDetails.Tax3Percent & "%"

        lblTax1Amount.Text = BookingRateDetails.TaxLabels.Tax1
        lblTax2Amount.Text = BookingRateDetails.TaxLabels.Tax2
        lblTax3Amount.Text = BookingRateDetails.TaxLabels.Tax3

        colTax1.Caption = BookingRateDetails.TaxLabels.Tax1
        colTax2.Caption = BookingRateDetails.TaxLabels.Tax2
        colTax3.Caption = BookingRateDetails.TaxLabels.Tax3

        lblGrandTotalTax1Label.Text = BookingRateDetails.TaxLabels.Tax1
        lblGrandTotalTax2Label.Text = BookingRateDetails.TaxLabels.Tax2
        lblGrandTotalTax3Label.Text = BookingRateDetails.TaxLabels.Tax3
        lblEmailAddress.Text = BookingRateDetails.GuestEmail
        lblTaxable1.Text = BookingRateDetails.TaxLabels.Tax1
        lblTaxable2.Text = BookingRateDetails.TaxLabels.Tax2
        lblTaxable3.Text = BookingRateDetails.TaxLabels.Tax3
        If BookingRateDetails.TaxLabels.Tax1.Trim = "" Then
            lblTax1.Visible = False
            lblTax1Rate.Visible = False
            lblTax1Amount.Visible = False
            lblRentalTax1.Visible = False
            lblCleaningTax1.Visible = False
            lblBookingFeeTax1.Visible = False
            lblPoolHeatTax1.Visible = False
            colTax1.Visible = False
            lblGrandTotalTax1Label.Visible = False
            lblGrandTotalTax1.Visible = False
            pnlApplyTax1.Visible = False
        End If
        If BookingRateDetails.TaxLabels.Tax2.Trim = "" Then
            lblTax2.Visible = False
            lblTax2Rate.Visible = False
            lblTax2Amount.Visible = False
            lblRentalTax2.Visible = False
            lblCleaningTax2.Visible = False
            lblBookingFeeTax2.Visible = False
            lblPoolHeatTax2.Visible = False
            colTax2.Visible = False
            lblGrandTotalTax2Label.Visible = False
            lblGrandTotalTax2.Visible = False
            pnlApplyTax2.Visible = False
        End If
        If BookingRateDetails.TaxLabels.Tax3.Trim = "" Then
            lblTax3.Visible = False
            lblTax3Rate.Visible = False
            lblTax3Amount.Visible = False
            lblRentalTax3.Visible = False
            lblCleaningTax3.Visible = False
            lblBookingFeeTax3.Visible = False
            lblPoolHeatTax3.Visible = False
            colTax3.Visible = False
            lblGrandTotalTax3Label.Visible = False
            lblGrandTotalTax3.Visible = False
            pnlApplyTax3.Visible = False
        End If
        UpdateCleanFeeSplitLabel()
    End Sub

    ''' <summary>
    ''' Uses the owner-booking percentage for owner bookings and the MC-booking percentage
    ''' otherwise, so a value of 50 displays as "50% of clean to MC".
    ''' </summary>
    Public Sub UpdateCleanFeeSplitLabel()

        lblMCCleanFeeLabel.Text = CStr(If(BookingRateDetails.OwnerBooking, BookingRateDetails.PercentOfCleanFeeToMConOwnerBooking, BookingRateDetails.PercentOfCleanFeeToMConMCBooking)) & "% of clean to MC"
    End Sub

    ''' <summary>
    ''' The four component calculations must run first, because CalcGrandTotals reads their tax
    ''' results back from the labels they fill.
    ''' </summary>
    Public Sub CalcBookingFigures()

        CalcRentalAmountTaxes()
        CalcCleaningFeeTaxes()
        CalcBookingFeeTaxes()
        CalcPoolHeatTaxes()

        CalcGrandTotals()
    End Sub

    ''' <summary>
    ''' Adds up the four base amounts, their tax labels and every extras row, then writes the
    ''' results to the grand-total labels and raises GrandTotalChanged. The local
    ''' GrandTotalIncludingTax hides the read-only property of the same name inside this method.
    ''' </summary>
    Public Sub CalcGrandTotals()

        Dim GrandTotalExcludingTax As Decimal
        Dim GrandTotalIncludingTax As Decimal
        Dim Tax1Total As Decimal
        Dim Tax2Total As Decimal
        Dim Tax3Total As Decimal
        Dim TaxTotal As Decimal

        ' A DBNull editor counts as 0. For example, rental 1000, booking fee 50, cleaning 100 and
        ' empty pool heat give 1150 before extras.
        GrandTotalExcludingTax = (If(IsDBNull(txtBaseRentalAmount.EditValue), 0, txtBaseRentalAmount.EditValue) + If(IsDBNull(txtBaseBookingFeeAmount.EditValue), 0, txtBaseBookingFeeAmount.EditValue) + If(IsDBNull(txtBaseCleaningFeeAmount.EditValue), 0, txtBaseCleaningFeeAmount.EditValue) + If(IsDBNull(txtBasePoolHeatAmount.EditValue), 0, txtBasePoolHeatAmount.EditValue))
        ' Val reads the leading number of each label, so blank text counts as 0; rental tax 60.00
        ' plus cleaning tax 6.00 gives Tax1Total 66.
        Tax1Total = Val(lblRentalTax1.Text) + Val(lblCleaningTax1.Text) + Val(lblBookingFeeTax1.Text) + Val(lblPoolHeatTax1.Text)
        Tax2Total = Val(lblRentalTax2.Text) + Val(lblCleaningTax2.Text) + Val(lblBookingFeeTax2.Text) + Val(lblPoolHeatTax2.Text)
        Tax3Total = Val(lblRentalTax3.Text) + Val(lblCleaningTax3.Text) + Val(lblBookingFeeTax3.Text) + Val(lblPoolHeatTax3.Text)

        ' The extras totals are reset before the loop, so each call recomputes them rather than
        ' adding to the previous run.
        ExtrasTotalIncTax = 0
        ExtrasTotalExTax = 0
        Dim dr As DataRow
        For Each dr In BookingRateDetails.dsExtras.Tables("Extras").Rows

            ExtrasTotalIncTax += dr("TotalIncTax")
            ExtrasTotalExTax += dr("TotalPrice")


            ' Extras also feed the grand totals: an extra with TotalPrice 20 and Tax1 1.20 would
            ' raise the totals above to 1170 and 67.20.
            GrandTotalExcludingTax += dr("TotalPrice")
            Tax1Total += dr("Tax1")
            Tax2Total += dr("Tax2")
            Tax3Total += dr("Tax3")
        Next
        TaxTotal = Tax1Total + Tax2Total + Tax3Total

        ' The including-tax total is the excluding-tax total plus all three tax totals, and every
        ' figure is written with two decimals.
        GrandTotalIncludingTax = GrandTotalExcludingTax + TaxTotal

        lblGrandTotalExcludingTax.Text = GrandTotalExcludingTax.ToString("0.00")

        lblGrandTotalTax1.Text = Tax1Total.ToString("0.00")
        lblGrandTotalTax2.Text = Tax2Total.ToString("0.00")
        lblGrandTotalTax3.Text = Tax3Total.ToString("0.00")
        lblGrandTotalTax.Text = TaxTotal.ToString("0.00")
        lblGrandTotalIncludingTax.Text = GrandTotalIncludingTax.ToString("0.00")

        RaiseEvent GrandTotalChanged(GrandTotalIncludingTax)
    End Sub

    ''' <summary>
    ''' Binds the base-rate editors, pool heat, AOA category, commission, payment method and net
    ''' rate to BSBaseRates. It runs only once, because binding the same control property twice
    ''' makes WinForms throw an ArgumentException.
    ''' </summary>
    Public Sub BindBookingDetails()
        If AlreadyBound Then Exit Sub



        txtBaseRentalAmount.DataBindings.Add("EditValue", BSBaseRates, "BaseRentalAmount")
        txtBaseBookingFeeAmount.DataBindings.Add("EditValue", BSBaseRates, "BaseBookingFeeAmount")
        txtBaseCleaningFeeAmount.DataBindings.Add("EditValue", BSBaseRates, "BaseCleaningFeeAmount")
        txtBasePoolHeatAmount.DataBindings.Add("EditValue", BSBaseRates, "BasePoolHeatAmount")
        ckPoolHeat.DataBindings.Add("EditValue", BSBaseRates, "PoolHeat")



        gleAOACategory.DataBindings.Add("EditValue", BSBaseRates, "AOACategory")


        radUseCalculatedMCCommission.DataBindings.Add("EditValue", BSBaseRates, "UseCalculatedMCCommission")

        radPaymentMethod.DataBindings.Add("EditValue", BSBaseRates, "PaymentMethod")

        txtOverrideCommission.DataBindings.Add("EditValue", BSBaseRates, "MCCommission")

        txtMCCommissionPercent.DataBindings.Add("EditValue", BSBaseRates, "MCCommissionPercent")

        txtNetRentalRate.DataBindings.Add("EditValue", BSBaseRates, "NetRentalRate")

        AlreadyBound = True
    End Sub

    ''' <summary>
    ''' Set by BindBookingDetails after its first run; later calls from reloads return at once.
    ''' </summary>
    Private AlreadyBound As Boolean = False

#End Region


End Class
