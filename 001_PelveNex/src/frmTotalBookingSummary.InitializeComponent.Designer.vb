Partial Class frmTotalBookingSummary
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.lblTax3Rate = New DevExpress.XtraEditors.LabelControl
        Me.lblTax2Rate = New DevExpress.XtraEditors.LabelControl
        Me.lblTax1Rate = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.lblTax1 = New DevExpress.XtraEditors.LabelControl
        Me.btnTaxAppliesTo = New DevExpress.XtraEditors.DropDownButton
        Me.popupChangeTaxable = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl
        Me.btnCancelTaxableChanges = New DevExpress.XtraEditors.SimpleButton
        Me.btnAcceptTaxableChanges = New DevExpress.XtraEditors.SimpleButton
        Me.pnlApplyTax3 = New DevExpress.XtraEditors.PanelControl
        Me.txtTax3Percent = New DevExpress.XtraEditors.TextEdit
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.lblTaxable3 = New DevExpress.XtraEditors.LabelControl
        Me.ckChargeTax3OnRental = New DevExpress.XtraEditors.CheckEdit
        Me.ckChargeTax3OnCleanFee = New DevExpress.XtraEditors.CheckEdit
        Me.ckChargeTax3OnPoolHeat = New DevExpress.XtraEditors.CheckEdit
        Me.ckChargeTax3OnBookingFee = New DevExpress.XtraEditors.CheckEdit
        Me.pnlApplyTax2 = New DevExpress.XtraEditors.PanelControl
        Me.txtTax2Percent = New DevExpress.XtraEditors.TextEdit
        Me.lblTaxable2 = New DevExpress.XtraEditors.LabelControl
        Me.ckChargeTax2OnRental = New DevExpress.XtraEditors.CheckEdit
        Me.ckChargeTax2OnCleanFee = New DevExpress.XtraEditors.CheckEdit
        Me.ckChargeTax2OnBookingFee = New DevExpress.XtraEditors.CheckEdit
        Me.ckChargeTax2OnPoolHeat = New DevExpress.XtraEditors.CheckEdit
        Me.pnlApplyTax1 = New DevExpress.XtraEditors.PanelControl
        Me.txtTax1Percent = New DevExpress.XtraEditors.TextEdit
        Me.lblTaxable1 = New DevExpress.XtraEditors.LabelControl
        Me.ckChargeTax1OnBookingFee = New DevExpress.XtraEditors.CheckEdit
        Me.ckChargeTax1OnPoolHeat = New DevExpress.XtraEditors.CheckEdit
        Me.ckChargeTax1OnRental = New DevExpress.XtraEditors.CheckEdit
        Me.ckChargeTax1OnCleanFee = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl
        Me.lblTax3 = New DevExpress.XtraEditors.LabelControl
        Me.lblTax2 = New DevExpress.XtraEditors.LabelControl
        Me.radUseCalculatedMCCommission = New DevExpress.XtraEditors.RadioGroup
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblBookingFee = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.lblTax1Amount = New DevExpress.XtraEditors.LabelControl
        Me.lblTax2Amount = New DevExpress.XtraEditors.LabelControl
        Me.lblTax3Amount = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.txtBaseRentalAmount = New DevExpress.XtraEditors.TextEdit
        Me.txtBaseCleaningFeeAmount = New DevExpress.XtraEditors.TextEdit
        Me.txtBaseBookingFeeAmount = New DevExpress.XtraEditors.TextEdit
        Me.txtBasePoolHeatAmount = New DevExpress.XtraEditors.TextEdit
        Me.lblRentalTax1 = New DevExpress.XtraEditors.LabelControl
        Me.lblRentalTax2 = New DevExpress.XtraEditors.LabelControl
        Me.lblRentalTax3 = New DevExpress.XtraEditors.LabelControl
        Me.lblRentalTotalTax = New DevExpress.XtraEditors.LabelControl
        Me.lblRentalIncludingTax = New DevExpress.XtraEditors.LabelControl
        Me.lblCleaningIncludingTax = New DevExpress.XtraEditors.LabelControl
        Me.lblCleaningTotalTax = New DevExpress.XtraEditors.LabelControl
        Me.lblCleaningTax3 = New DevExpress.XtraEditors.LabelControl
        Me.lblCleaningTax2 = New DevExpress.XtraEditors.LabelControl
        Me.lblCleaningTax1 = New DevExpress.XtraEditors.LabelControl
        Me.lblBookingFeeIncludingTax = New DevExpress.XtraEditors.LabelControl
        Me.lblBookingFeeTotalTax = New DevExpress.XtraEditors.LabelControl
        Me.lblBookingFeeTax3 = New DevExpress.XtraEditors.LabelControl
        Me.lblBookingFeeTax2 = New DevExpress.XtraEditors.LabelControl
        Me.lblBookingFeeTax1 = New DevExpress.XtraEditors.LabelControl
        Me.lblPoolHeatIncludingTax = New DevExpress.XtraEditors.LabelControl
        Me.lblPoolHeatTotalTax = New DevExpress.XtraEditors.LabelControl
        Me.lblPoolHeatTax3 = New DevExpress.XtraEditors.LabelControl
        Me.lblPoolHeatTax2 = New DevExpress.XtraEditors.LabelControl
        Me.lblPoolHeatTax1 = New DevExpress.XtraEditors.LabelControl
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.GridControlExtras = New DevExpress.XtraGrid.GridControl
        Me.GridViewExtras = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colItemDescription = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colItemPrice = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colQty = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTotalPrice = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTax1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTax2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTax3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTotalTax = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTotalIncTax = New DevExpress.XtraGrid.Columns.GridColumn
        Me.grpBookingRates = New DevExpress.XtraEditors.GroupControl
        Me.btnRecalculateBookingFee = New DevExpress.XtraEditors.SimpleButton
        Me.btnAddRemovePoolHeat = New DevExpress.XtraEditors.SimpleButton
        Me.ckPoolHeat = New DevExpress.XtraEditors.CheckEdit
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.lblGrandTotalExcludingTax = New DevExpress.XtraEditors.LabelControl
        Me.lblGrandTotalTax1 = New DevExpress.XtraEditors.LabelControl
        Me.lblGrandTotalTax2 = New DevExpress.XtraEditors.LabelControl
        Me.lblGrandTotalTax3 = New DevExpress.XtraEditors.LabelControl
        Me.lblGrandTotalIncludingTax = New DevExpress.XtraEditors.LabelControl
        Me.lblGrandTotalTax = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.lblGrandTotalTax1Label = New DevExpress.XtraEditors.LabelControl
        Me.lblGrandTotalTax2Label = New DevExpress.XtraEditors.LabelControl
        Me.lblGrandTotalTax3Label = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.btnCalcBackwardsFromGrandTotal = New DevExpress.XtraEditors.DropDownButton
        Me.popupCalculateBasePriceFromTotal = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl
        Me.btnSubmitCalcBasePriceFromTotalIncTax = New DevExpress.XtraEditors.SimpleButton
        Me.txtCalcBaseRateFromGrandTotal = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl
        Me.popupCardLink = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.btnCCCopyToClipboard = New DevExpress.XtraEditors.SimpleButton
        Me.lnkCCPaymentLink = New System.Windows.Forms.LinkLabel
        Me.txtCCAmount = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl
        Me.radCCPaymentType = New DevExpress.XtraEditors.RadioGroup
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton
        Me.grpUpdateExtras = New DevExpress.XtraEditors.GroupControl
        Me.btnEditExtra = New DevExpress.XtraEditors.DropDownButton
        Me.popupEditExtra = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.pnlExtrasMCSplit = New DevExpress.XtraEditors.PanelControl
        Me.lblPercentToMC = New DevExpress.XtraEditors.LabelControl
        Me.lblPercent = New System.Windows.Forms.Label
        Me.txtEditExtraPercentToMC = New DevExpress.XtraEditors.SpinEdit
        Me.btnSaveEditExtra = New DevExpress.XtraEditors.SimpleButton
        Me.txtEditExtraQty = New DevExpress.XtraEditors.TextEdit
        Me.txtEditExtraPrice = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.lblEditItem = New DevExpress.XtraEditors.LabelControl
        Me.btnDeleteExtra = New DevExpress.XtraEditors.SimpleButton
        Me.btnAddExtra = New DevExpress.XtraEditors.SimpleButton
        Me.PopupMenuBookedItems = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.grpQuote = New DevExpress.XtraEditors.GroupControl
        Me.btnQuoteGuestLink = New DevExpress.XtraEditors.DropDownButton
        Me.popupQuoteGuestLink = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.btnGeneralGuestLink = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl
        Me.txtDownPaymentAmount = New DevExpress.XtraEditors.TextEdit
        Me.hlGuestLink = New DevExpress.XtraEditors.HyperLinkEdit
        Me.btnEmailQuote = New DevExpress.XtraEditors.DropDownButton
        Me.popupEmailQuote = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl
        Me.gleQuoteTemplate = New DevExpress.XtraEditors.GridLookUpEdit
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ckCopyQuoteToSelf = New DevExpress.XtraEditors.CheckEdit
        Me.txtEmailAddressQuote = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.btnAcceptEmailQuote = New DevExpress.XtraEditors.SimpleButton
        Me.btnDeleteQuoteAndClose = New DevExpress.XtraEditors.SimpleButton
        Me.btnConvertQuoteToBooking = New DevExpress.XtraEditors.SimpleButton
        Me.tabRates = New DevExpress.XtraTab.XtraTabControl
        Me.tbRatesAndExtras = New DevExpress.XtraTab.XtraTabPage
        Me.grpOther = New DevExpress.XtraEditors.GroupControl
        Me.btnSendToOwnerAccount = New DevExpress.XtraEditors.DropDownButton
        Me.popupSendToOwnerAccount = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.memoExistingEscrowPayments = New DevExpress.XtraEditors.MemoEdit
        Me.btnConfirmSendToOwnerAccount = New DevExpress.XtraEditors.SimpleButton
        Me.txtEscrowDescription = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl
        Me.dteEscrowStatementDate = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl
        Me.txtAmountToEscrow = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl
        Me.btnCancelSendToOwnerAccount = New DevExpress.XtraEditors.SimpleButton
        Me.grpAgentRateDetails = New DevExpress.XtraEditors.GroupControl
        Me.txtNetRentalRate = New DevExpress.XtraEditors.TextEdit
        Me.lblAgentCommission = New DevExpress.XtraEditors.LabelControl
        Me.lblAgentRentalRate = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.grpMCOwnerAmount = New DevExpress.XtraEditors.GroupControl
        Me.btnCleaningFeeSplit = New DevExpress.XtraEditors.DropDownButton
        Me.popupCleanFeeSplit = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.btnUpdateCleanFeePercent = New System.Windows.Forms.Button
        Me.txtPercentOfCleanToMC = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.lblMCCleanFee = New DevExpress.XtraEditors.LabelControl
        Me.lblMCCleanFeeLabel = New DevExpress.XtraEditors.LabelControl
        Me.txtOverrideCommission = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.lblTotalBookingFee = New DevExpress.XtraEditors.LabelControl
        Me.lblBookingFeeLabel = New DevExpress.XtraEditors.LabelControl
        Me.txtMCCommissionPercent = New DevExpress.XtraEditors.TextEdit
        Me.lblAmountToOwner = New DevExpress.XtraEditors.LabelControl
        Me.lblTotalMCAmount = New DevExpress.XtraEditors.LabelControl
        Me.lblTotalExtras = New DevExpress.XtraEditors.LabelControl
        Me.lblCalculateMCCommission = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.lblTotalExtrasLabel = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.tbGuestPayments = New DevExpress.XtraTab.XtraTabPage
        Me.grpBalanceDue = New DevExpress.XtraEditors.GroupControl
        Me.pnlBalanceReminder = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl
        Me.radSendAutoBalanceDueReminder = New DevExpress.XtraEditors.RadioGroup
        Me.dteAutoReminderSentDate = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl
        Me.btnSendBalanceDueReminder = New DevExpress.XtraEditors.SimpleButton
        Me.dteBalanceDue = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl
        Me.btnTakeLiveCardPayment = New DevExpress.XtraEditors.SimpleButton
        Me.btnCardLink = New DevExpress.XtraEditors.DropDownButton
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl
        Me.lblBalanceDue = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl
        Me.lblPaidToDate = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.lblBookingTotal = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl
        Me.btnGuestBookingConfirmation = New DevExpress.XtraEditors.DropDownButton
        Me.popupGuestBookingConfirmation = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.gleTemplate = New DevExpress.XtraEditors.GridLookUpEdit
        Me.GridView12 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.btnPreview = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.ckCopyToSelf = New DevExpress.XtraEditors.CheckEdit
        Me.btnCancelGuestBookingConfirmationPopup = New DevExpress.XtraEditors.SimpleButton
        Me.btnSendGuestBookingConfirmation = New DevExpress.XtraEditors.SimpleButton
        Me.txtGuestConfEmailAddress = New DevExpress.XtraEditors.TextEdit
        Me.btnAddGuestPayment = New DevExpress.XtraEditors.DropDownButton
        Me.popupAddGuestPayment = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl
        Me.radGuestPaymentMethod = New DevExpress.XtraEditors.RadioGroup
        Me.btnCancelAddGP = New DevExpress.XtraEditors.SimpleButton
        Me.txtCurrency1Amount = New DevExpress.XtraEditors.TextEdit
        Me.lblPaymentRecd = New DevExpress.XtraEditors.LabelControl
        Me.dtePaymentReceived = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.radType = New DevExpress.XtraEditors.RadioGroup
        Me.btnAddPayment = New DevExpress.XtraEditors.SimpleButton
        Me.lblCurrency1 = New DevExpress.XtraEditors.LabelControl
        Me.txtPaymentDescription = New DevExpress.XtraEditors.TextEdit
        Me.btnDeletePayment = New DevExpress.XtraEditors.SimpleButton
        Me.gridPayments = New DevExpress.XtraGrid.GridControl
        Me.BSGuestPayments = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewGuestPayments = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colPaymentDate1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAmount1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDescription1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPaymentType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.glePaymentType = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPaymentMethod = New DevExpress.XtraGrid.Columns.GridColumn
        Me.glePaymentMethod = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.tbArrivalInformation = New DevExpress.XtraTab.XtraTabPage
        Me.Map1 = New DevExpress.XtraMap.MapControl
        Me.txtArrivalInformation = New DevExpress.XtraEditors.MemoEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.btnCopyArrivalInfoToClipBoard = New DevExpress.XtraEditors.SimpleButton
        Me.tbGeneral = New DevExpress.XtraTab.XtraTabPage
        Me.pnlAOACategory = New DevExpress.XtraEditors.PanelControl
        Me.gleAOACategory = New DevExpress.XtraEditors.GridLookUpEdit
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.WB1 = New System.Windows.Forms.WebBrowser
        Me.radPaymentMethod = New DevExpress.XtraEditors.RadioGroup
        Me.lblPaymentMethod = New DevExpress.XtraEditors.LabelControl
        Me.btnMakeTentitive = New DevExpress.XtraEditors.SimpleButton
        Me.grpTentitiveBooking = New DevExpress.XtraEditors.GroupControl
        Me.btnExpireNow = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.btnSaveTentitiveDate = New DevExpress.XtraEditors.SimpleButton
        Me.dteTentitiveExpireDate = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.btnConfirmTentitiveBooking = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.lblEmailAddress = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl
        Me.lblNumberOfNights = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl
        Me.lblDepartureDate = New DevExpress.XtraEditors.LabelControl
        Me.lblArrivalDate = New DevExpress.XtraEditors.LabelControl
        Me.lblGuestName = New DevExpress.XtraEditors.LabelControl
        Me.lblBookingID = New DevExpress.XtraEditors.LabelControl
        Me.lblThisIsAQuote = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl
        Me.lblBookingIDlabel = New DevExpress.XtraEditors.LabelControl
        Me.BSBalanceDue = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.popupChangeTaxable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupChangeTaxable.SuspendLayout()
        CType(Me.pnlApplyTax3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlApplyTax3.SuspendLayout()
        CType(Me.txtTax3Percent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax3OnRental.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax3OnCleanFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax3OnPoolHeat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax3OnBookingFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlApplyTax2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlApplyTax2.SuspendLayout()
        CType(Me.txtTax2Percent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax2OnRental.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax2OnCleanFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax2OnBookingFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax2OnPoolHeat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlApplyTax1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlApplyTax1.SuspendLayout()
        CType(Me.txtTax1Percent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax1OnBookingFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax1OnPoolHeat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax1OnRental.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax1OnCleanFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radUseCalculatedMCCommission.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseRentalAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseCleaningFeeAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseBookingFeeAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBasePoolHeatAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlExtras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewExtras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBookingRates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBookingRates.SuspendLayout()
        CType(Me.ckPoolHeat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.popupCalculateBasePriceFromTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupCalculateBasePriceFromTotal.SuspendLayout()
        CType(Me.txtCalcBaseRateFromGrandTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupCardLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupCardLink.SuspendLayout()
        CType(Me.txtCCAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radCCPaymentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUpdateExtras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUpdateExtras.SuspendLayout()
        CType(Me.popupEditExtra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupEditExtra.SuspendLayout()
        CType(Me.pnlExtrasMCSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlExtrasMCSplit.SuspendLayout()
        CType(Me.txtEditExtraPercentToMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditExtraQty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditExtraPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuBookedItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpQuote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpQuote.SuspendLayout()
        CType(Me.popupQuoteGuestLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupQuoteGuestLink.SuspendLayout()
        CType(Me.txtDownPaymentAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hlGuestLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupEmailQuote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupEmailQuote.SuspendLayout()
        CType(Me.gleQuoteTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCopyQuoteToSelf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAddressQuote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabRates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRates.SuspendLayout()
        Me.tbRatesAndExtras.SuspendLayout()
        CType(Me.grpOther, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOther.SuspendLayout()
        CType(Me.popupSendToOwnerAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupSendToOwnerAccount.SuspendLayout()
        CType(Me.memoExistingEscrowPayments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEscrowDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEscrowStatementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEscrowStatementDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmountToEscrow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAgentRateDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAgentRateDetails.SuspendLayout()
        CType(Me.txtNetRentalRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMCOwnerAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMCOwnerAmount.SuspendLayout()
        CType(Me.popupCleanFeeSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupCleanFeeSplit.SuspendLayout()
        CType(Me.txtPercentOfCleanToMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOverrideCommission.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMCCommissionPercent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbGuestPayments.SuspendLayout()
        CType(Me.grpBalanceDue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBalanceDue.SuspendLayout()
        CType(Me.pnlBalanceReminder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBalanceReminder.SuspendLayout()
        CType(Me.radSendAutoBalanceDueReminder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteAutoReminderSentDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteBalanceDue.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteBalanceDue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl10.SuspendLayout()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.popupGuestBookingConfirmation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupGuestBookingConfirmation.SuspendLayout()
        CType(Me.gleTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCopyToSelf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGuestConfEmailAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupAddGuestPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupAddGuestPayment.SuspendLayout()
        CType(Me.radGuestPaymentMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrency1Amount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtePaymentReceived.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtePaymentReceived.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaymentDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSGuestPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewGuestPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.glePaymentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.glePaymentMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbArrivalInformation.SuspendLayout()
        CType(Me.Map1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArrivalInformation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.tbGeneral.SuspendLayout()
        CType(Me.pnlAOACategory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAOACategory.SuspendLayout()
        CType(Me.gleAOACategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radPaymentMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTentitiveBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTentitiveBooking.SuspendLayout()
        CType(Me.dteTentitiveExpireDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTentitiveExpireDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBalanceDue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTax3Rate
        '
        Me.lblTax3Rate.Location = New System.Drawing.Point(116, 65)
        Me.lblTax3Rate.Name = "lblTax3Rate"
        Me.lblTax3Rate.Size = New System.Drawing.Size(17, 13)
        Me.lblTax3Rate.TabIndex = 2
        Me.lblTax3Rate.Text = "4%"
        '
        'lblTax2Rate
        '
        Me.lblTax2Rate.Location = New System.Drawing.Point(116, 46)
        Me.lblTax2Rate.Name = "lblTax2Rate"
        Me.lblTax2Rate.Size = New System.Drawing.Size(17, 13)
        Me.lblTax2Rate.TabIndex = 1
        Me.lblTax2Rate.Text = "7%"
        '
        'lblTax1Rate
        '
        Me.lblTax1Rate.Location = New System.Drawing.Point(116, 27)
        Me.lblTax1Rate.Name = "lblTax1Rate"
        Me.lblTax1Rate.Size = New System.Drawing.Size(17, 13)
        Me.lblTax1Rate.TabIndex = 0
        Me.lblTax1Rate.Text = "5%"
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImage = My.Resources.Resources.NavEditUser
        Me.GroupControl2.Controls.Add(Me.lblTax1)
        Me.GroupControl2.Controls.Add(Me.btnTaxAppliesTo)
        Me.GroupControl2.Controls.Add(Me.lblTax3)
        Me.GroupControl2.Controls.Add(Me.lblTax2)
        Me.GroupControl2.Controls.Add(Me.lblTax3Rate)
        Me.GroupControl2.Controls.Add(Me.lblTax2Rate)
        Me.GroupControl2.Controls.Add(Me.lblTax1Rate)
        Me.GroupControl2.Location = New System.Drawing.Point(12, 11)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(162, 112)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "Tax Percent"
        '
        'lblTax1
        '
        Me.lblTax1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblTax1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTax1.Location = New System.Drawing.Point(6, 27)
        Me.lblTax1.Name = "lblTax1"
        Me.lblTax1.Size = New System.Drawing.Size(104, 13)
        Me.lblTax1.TabIndex = 8
        Me.lblTax1.Text = "Tax1:"
        '
        'btnTaxAppliesTo
        '
        Me.btnTaxAppliesTo.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnTaxAppliesTo.DropDownControl = Me.popupChangeTaxable
        Me.btnTaxAppliesTo.Location = New System.Drawing.Point(84, 85)
        Me.btnTaxAppliesTo.MenuManager = Me.BarManager1
        Me.btnTaxAppliesTo.Name = "btnTaxAppliesTo"
        Me.btnTaxAppliesTo.Size = New System.Drawing.Size(67, 21)
        ToolTipTitleItem1.Text = "Apply tax To.."
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Use this to override the default settings for which items have which taxes applie" & _
            "d."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnTaxAppliesTo.SuperTip = SuperToolTip1
        Me.btnTaxAppliesTo.TabIndex = 16
        Me.btnTaxAppliesTo.Text = "Edit .."
        '
        'popupChangeTaxable
        '
        Me.popupChangeTaxable.AutoSize = True
        Me.popupChangeTaxable.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.popupChangeTaxable.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupChangeTaxable.Controls.Add(Me.LabelControl45)
        Me.popupChangeTaxable.Controls.Add(Me.btnCancelTaxableChanges)
        Me.popupChangeTaxable.Controls.Add(Me.btnAcceptTaxableChanges)
        Me.popupChangeTaxable.Controls.Add(Me.pnlApplyTax3)
        Me.popupChangeTaxable.Controls.Add(Me.pnlApplyTax2)
        Me.popupChangeTaxable.Controls.Add(Me.pnlApplyTax1)
        Me.popupChangeTaxable.Controls.Add(Me.LabelControl39)
        Me.popupChangeTaxable.Controls.Add(Me.LabelControl40)
        Me.popupChangeTaxable.Controls.Add(Me.LabelControl41)
        Me.popupChangeTaxable.Controls.Add(Me.LabelControl42)
        Me.popupChangeTaxable.Location = New System.Drawing.Point(1240, 192)
        Me.popupChangeTaxable.Manager = Me.BarManager1
        Me.popupChangeTaxable.Name = "popupChangeTaxable"
        Me.popupChangeTaxable.Size = New System.Drawing.Size(432, 215)
        Me.popupChangeTaxable.TabIndex = 84
        Me.popupChangeTaxable.Visible = False
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl45.Location = New System.Drawing.Point(13, 159)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl45.TabIndex = 43
        Me.LabelControl45.Text = "Tax Percent"
        '
        'btnCancelTaxableChanges
        '
        Me.btnCancelTaxableChanges.Image = My.Resources.Resources.navCancel16
        Me.btnCancelTaxableChanges.Location = New System.Drawing.Point(171, 190)
        Me.btnCancelTaxableChanges.Name = "btnCancelTaxableChanges"
        Me.btnCancelTaxableChanges.Size = New System.Drawing.Size(70, 22)
        Me.btnCancelTaxableChanges.TabIndex = 42
        Me.btnCancelTaxableChanges.Text = "Cancel"
        '
        'btnAcceptTaxableChanges
        '
        Me.btnAcceptTaxableChanges.Image = My.Resources.Resources.Status_Done
        Me.btnAcceptTaxableChanges.Location = New System.Drawing.Point(247, 190)
        Me.btnAcceptTaxableChanges.Name = "btnAcceptTaxableChanges"
        Me.btnAcceptTaxableChanges.Size = New System.Drawing.Size(70, 22)
        Me.btnAcceptTaxableChanges.TabIndex = 41
        Me.btnAcceptTaxableChanges.Text = "OK"
        '
        'pnlApplyTax3
        '
        Me.pnlApplyTax3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlApplyTax3.Appearance.Options.UseBackColor = True
        Me.pnlApplyTax3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlApplyTax3.Controls.Add(Me.txtTax3Percent)
        Me.pnlApplyTax3.Controls.Add(Me.lblTaxable3)
        Me.pnlApplyTax3.Controls.Add(Me.ckChargeTax3OnRental)
        Me.pnlApplyTax3.Controls.Add(Me.ckChargeTax3OnCleanFee)
        Me.pnlApplyTax3.Controls.Add(Me.ckChargeTax3OnPoolHeat)
        Me.pnlApplyTax3.Controls.Add(Me.ckChargeTax3OnBookingFee)
        Me.pnlApplyTax3.Location = New System.Drawing.Point(320, 14)
        Me.pnlApplyTax3.Name = "pnlApplyTax3"
        Me.pnlApplyTax3.Size = New System.Drawing.Size(109, 170)
        Me.pnlApplyTax3.TabIndex = 40
        '
        'txtTax3Percent
        '
        Me.txtTax3Percent.Location = New System.Drawing.Point(32, 142)
        Me.txtTax3Percent.MenuManager = Me.BarManager1
        Me.txtTax3Percent.Name = "txtTax3Percent"
        Me.txtTax3Percent.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTax3Percent.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTax3Percent.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTax3Percent.Properties.Mask.ShowPlaceHolders = False
        Me.txtTax3Percent.Size = New System.Drawing.Size(41, 20)
        Me.txtTax3Percent.TabIndex = 39
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.MaxItemId = 0
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1842, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 751)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1842, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 751)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1842, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 751)
        '
        'lblTaxable3
        '
        Me.lblTaxable3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTaxable3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTaxable3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTaxable3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTaxable3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTaxable3.Location = New System.Drawing.Point(3, 3)
        Me.lblTaxable3.Name = "lblTaxable3"
        Me.lblTaxable3.Size = New System.Drawing.Size(97, 27)
        Me.lblTaxable3.TabIndex = 27
        Me.lblTaxable3.Text = "Charge Tax 3?"
        '
        'ckChargeTax3OnRental
        '
        Me.ckChargeTax3OnRental.Location = New System.Drawing.Point(3, 36)
        Me.ckChargeTax3OnRental.Name = "ckChargeTax3OnRental"
        Me.ckChargeTax3OnRental.Properties.Caption = ""
        Me.ckChargeTax3OnRental.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax3OnRental.Size = New System.Drawing.Size(97, 19)
        Me.ckChargeTax3OnRental.TabIndex = 29
        '
        'ckChargeTax3OnCleanFee
        '
        Me.ckChargeTax3OnCleanFee.Location = New System.Drawing.Point(3, 62)
        Me.ckChargeTax3OnCleanFee.Name = "ckChargeTax3OnCleanFee"
        Me.ckChargeTax3OnCleanFee.Properties.Caption = ""
        Me.ckChargeTax3OnCleanFee.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax3OnCleanFee.Size = New System.Drawing.Size(97, 19)
        Me.ckChargeTax3OnCleanFee.TabIndex = 32
        '
        'ckChargeTax3OnPoolHeat
        '
        Me.ckChargeTax3OnPoolHeat.Location = New System.Drawing.Point(3, 114)
        Me.ckChargeTax3OnPoolHeat.Name = "ckChargeTax3OnPoolHeat"
        Me.ckChargeTax3OnPoolHeat.Properties.Caption = ""
        Me.ckChargeTax3OnPoolHeat.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax3OnPoolHeat.Size = New System.Drawing.Size(97, 19)
        Me.ckChargeTax3OnPoolHeat.TabIndex = 38
        '
        'ckChargeTax3OnBookingFee
        '
        Me.ckChargeTax3OnBookingFee.Location = New System.Drawing.Point(3, 88)
        Me.ckChargeTax3OnBookingFee.Name = "ckChargeTax3OnBookingFee"
        Me.ckChargeTax3OnBookingFee.Properties.Caption = ""
        Me.ckChargeTax3OnBookingFee.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax3OnBookingFee.Size = New System.Drawing.Size(97, 19)
        Me.ckChargeTax3OnBookingFee.TabIndex = 35
        '
        'pnlApplyTax2
        '
        Me.pnlApplyTax2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlApplyTax2.Appearance.Options.UseBackColor = True
        Me.pnlApplyTax2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlApplyTax2.Controls.Add(Me.txtTax2Percent)
        Me.pnlApplyTax2.Controls.Add(Me.lblTaxable2)
        Me.pnlApplyTax2.Controls.Add(Me.ckChargeTax2OnRental)
        Me.pnlApplyTax2.Controls.Add(Me.ckChargeTax2OnCleanFee)
        Me.pnlApplyTax2.Controls.Add(Me.ckChargeTax2OnBookingFee)
        Me.pnlApplyTax2.Controls.Add(Me.ckChargeTax2OnPoolHeat)
        Me.pnlApplyTax2.Location = New System.Drawing.Point(205, 14)
        Me.pnlApplyTax2.Name = "pnlApplyTax2"
        Me.pnlApplyTax2.Size = New System.Drawing.Size(112, 170)
        Me.pnlApplyTax2.TabIndex = 40
        '
        'txtTax2Percent
        '
        Me.txtTax2Percent.Location = New System.Drawing.Point(37, 142)
        Me.txtTax2Percent.MenuManager = Me.BarManager1
        Me.txtTax2Percent.Name = "txtTax2Percent"
        Me.txtTax2Percent.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTax2Percent.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTax2Percent.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTax2Percent.Properties.Mask.ShowPlaceHolders = False
        Me.txtTax2Percent.Size = New System.Drawing.Size(41, 20)
        Me.txtTax2Percent.TabIndex = 38
        '
        'lblTaxable2
        '
        Me.lblTaxable2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTaxable2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTaxable2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTaxable2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTaxable2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTaxable2.Location = New System.Drawing.Point(3, 3)
        Me.lblTaxable2.Name = "lblTaxable2"
        Me.lblTaxable2.Size = New System.Drawing.Size(107, 27)
        Me.lblTaxable2.TabIndex = 26
        Me.lblTaxable2.Text = "Charge Tax 2?"
        '
        'ckChargeTax2OnRental
        '
        Me.ckChargeTax2OnRental.Location = New System.Drawing.Point(3, 36)
        Me.ckChargeTax2OnRental.Name = "ckChargeTax2OnRental"
        Me.ckChargeTax2OnRental.Properties.Caption = ""
        Me.ckChargeTax2OnRental.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax2OnRental.Size = New System.Drawing.Size(107, 19)
        Me.ckChargeTax2OnRental.TabIndex = 28
        '
        'ckChargeTax2OnCleanFee
        '
        Me.ckChargeTax2OnCleanFee.Location = New System.Drawing.Point(3, 62)
        Me.ckChargeTax2OnCleanFee.Name = "ckChargeTax2OnCleanFee"
        Me.ckChargeTax2OnCleanFee.Properties.Caption = ""
        Me.ckChargeTax2OnCleanFee.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax2OnCleanFee.Size = New System.Drawing.Size(107, 19)
        Me.ckChargeTax2OnCleanFee.TabIndex = 31
        '
        'ckChargeTax2OnBookingFee
        '
        Me.ckChargeTax2OnBookingFee.Location = New System.Drawing.Point(3, 88)
        Me.ckChargeTax2OnBookingFee.Name = "ckChargeTax2OnBookingFee"
        Me.ckChargeTax2OnBookingFee.Properties.Caption = ""
        Me.ckChargeTax2OnBookingFee.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax2OnBookingFee.Size = New System.Drawing.Size(107, 19)
        Me.ckChargeTax2OnBookingFee.TabIndex = 34
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
