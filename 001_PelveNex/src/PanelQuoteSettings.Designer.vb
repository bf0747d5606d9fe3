Partial Class PanelQuoteSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelQuoteSettings))
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim TrackBarLabel43 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel53 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel44 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel45 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel46 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel47 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel48 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel49 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel410 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel411 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Me.tabQuoteSettings = New DevExpress.XtraTab.XtraTabControl()
        Me.tbCurrencyTax = New DevExpress.XtraTab.XtraTabPage()
        Me.grpTaxableSettings = New DevExpress.XtraEditors.GroupControl()
        Me.btnCopyTaxableSettingsToAllProperties = New DevExpress.XtraEditors.SimpleButton()
        Me.ckChargeTax3OnPoolHeat = New DevExpress.XtraEditors.CheckEdit()
        Me.ckChargeTax2OnPoolHeat = New DevExpress.XtraEditors.CheckEdit()
        Me.ckChargeTax1OnPoolHeat = New DevExpress.XtraEditors.CheckEdit()
        Me.ckChargeTax3OnBookingFee = New DevExpress.XtraEditors.CheckEdit()
        Me.ckChargeTax2OnBookingFee = New DevExpress.XtraEditors.CheckEdit()
        Me.ckChargeTax1OnBookingFee = New DevExpress.XtraEditors.CheckEdit()
        Me.ckChargeTax3OnCleanFee = New DevExpress.XtraEditors.CheckEdit()
        Me.ckChargeTax2OnCleanFee = New DevExpress.XtraEditors.CheckEdit()
        Me.ckChargeTax1OnCleanFee = New DevExpress.XtraEditors.CheckEdit()
        Me.ckChargeTax3OnRental = New DevExpress.XtraEditors.CheckEdit()
        Me.ckChargeTax2OnRental = New DevExpress.XtraEditors.CheckEdit()
        Me.lblTaxable3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaxable2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaxable1 = New DevExpress.XtraEditors.LabelControl()
        Me.ckChargeTax1OnRental = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.grpLocalTaxSettings = New DevExpress.XtraEditors.GroupControl()
        Me.txtOtherTax = New DevExpress.XtraEditors.TextEdit()
        Me.lblOtherTax = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnAddTaxLocation = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTaxPercent = New DevExpress.XtraEditors.TextEdit()
        Me.txtTouristTax = New DevExpress.XtraEditors.TextEdit()
        Me.cmbTaxLocation = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.BSTaxRates = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colLocation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtSalesTax = New DevExpress.XtraEditors.TextEdit()
        Me.lblTouristTax = New System.Windows.Forms.Label()
        Me.lblSalesTax = New System.Windows.Forms.Label()
        Me.grpCurrency = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.gleBaseCurrency = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlCurrency1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCurrency1Name = New DevExpress.XtraEditors.TextEdit()
        Me.txtCurrency1Symbol = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.tbShortStaysCleaning = New DevExpress.XtraTab.XtraTabPage()
        Me.grpCleaningFeeSplit = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPercentOfCleanFeeToMConOwnerBooking = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPercentOfCleanFeeToMConMCBooking = New DevExpress.XtraEditors.SpinEdit()
        Me.grpSavedQuotes = New DevExpress.XtraEditors.GroupControl()
        Me.txtDaysQuotesValidFor = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.grpBookingFee = New DevExpress.XtraEditors.GroupControl()
        Me.ckChargeBookingFeeOnlyWhenCC = New DevExpress.XtraEditors.CheckEdit()
        Me.txtBookingFeeAmount = New DevExpress.XtraEditors.TextEdit()
        Me.lblBookingFeeAmount = New DevExpress.XtraEditors.LabelControl()
        Me.radChargeBookingFee = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMinimumNightsStay = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.txtLongStayDailyRateFactor = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtShortStayDailyRateFactor = New DevExpress.XtraEditors.SpinEdit()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtShortStayDailyRateThreshold = New DevExpress.XtraEditors.SpinEdit()
        Me.txtOddDaysLength = New DevExpress.XtraEditors.LabelControl()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.chkChargeCleaningFee = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlCleaning = New DevExpress.XtraEditors.PanelControl()
        Me.txtCleaningFeeDollars = New DevExpress.XtraEditors.TextEdit()
        Me.txtShortStayCleanThreshold = New DevExpress.XtraEditors.SpinEdit()
        Me.lblClean4 = New System.Windows.Forms.Label()
        Me.lblclean3 = New System.Windows.Forms.Label()
        Me.lblClean1 = New System.Windows.Forms.Label()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDiscountIfOverDays = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDiscountPercent = New DevExpress.XtraEditors.TextEdit()
        Me.tbPoolSpaHeat = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.chkRatesIncludePoolHeat = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlPoolHeat = New System.Windows.Forms.Panel()
        Me.txtMinPoolHeatDays = New DevExpress.XtraEditors.SpinEdit()
        Me.chkPoolHeatWeekly = New DevExpress.XtraEditors.CheckEdit()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pnlWeeklyPoolHeat = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtWeeklyPoolHeatDollars = New DevExpress.XtraEditors.TextEdit()
        Me.lblWeeklyPoolCurrency1 = New System.Windows.Forms.Label()
        Me.pnlDailyPoolHeat = New System.Windows.Forms.Panel()
        Me.txtDailyPoolHeatDollars = New DevExpress.XtraEditors.TextEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblDailyPoolCurrency1 = New System.Windows.Forms.Label()
        Me.tabDownPayment = New DevExpress.XtraTab.XtraTabPage()
        Me.grpDownPaymentCalcs = New DevExpress.XtraEditors.GroupControl()
        Me.ckDepositPercentToIncludeOptionalExtras = New DevExpress.XtraEditors.CheckEdit()
        Me.lblAmountTitle = New System.Windows.Forms.Label()
        Me.radDownPaymentMethod = New DevExpress.XtraEditors.RadioGroup()
        Me.txtC1Amount = New DevExpress.XtraEditors.TextEdit()
        Me.lblPercentageOrC1WeeklyAmount = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtBalanceDueWeeks = New DevExpress.XtraEditors.TextEdit()
        Me.tabOnlineBookings = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl118 = New DevExpress.XtraEditors.LabelControl()
        Me.OnlineBookerLBCMaxLength = New DevExpress.XtraEditors.TrackBarControl()
        Me.ckOnlineBookerAllowGuestToSetLBC = New DevExpress.XtraEditors.CheckEdit()
        Me.txtEnforceGapDays = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.ckAllowOnlineBookings = New DevExpress.XtraEditors.CheckEdit()
        Me.grpSettings = New DevExpress.XtraEditors.GroupControl()
        Me.ckAllowQuoteWithinCylavio = New DevExpress.XtraEditors.CheckEdit()
        Me.lblSelectTerms = New DevExpress.XtraEditors.LabelControl()
        Me.GridTermsList = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.bsTerms2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView13 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabTermsAndConditions = New DevExpress.XtraTab.XtraTabPage()
        Me.NewHTMLEditor = New PelveNex.PanelHTMLEditor()
        Me.GridTerms = New DevExpress.XtraGrid.GridControl()
        Me.BSTerms = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewTerms = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.bsQuoteSettings = New System.Windows.Forms.BindingSource(Me.components)
        Me.bsOnlineBookingSettings = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSGlobalQuoteSettings = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.tabQuoteSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabQuoteSettings.SuspendLayout()
        Me.tbCurrencyTax.SuspendLayout()
        CType(Me.grpTaxableSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTaxableSettings.SuspendLayout()
        CType(Me.ckChargeTax3OnPoolHeat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax2OnPoolHeat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax1OnPoolHeat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax3OnBookingFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax2OnBookingFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax1OnBookingFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax3OnCleanFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax2OnCleanFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax1OnCleanFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax3OnRental.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax2OnRental.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChargeTax1OnRental.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLocalTaxSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLocalTaxSettings.SuspendLayout()
        CType(Me.txtOtherTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxPercent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTouristTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTaxLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSTaxRates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalesTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCurrency.SuspendLayout()
        CType(Me.gleBaseCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlCurrency1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCurrency1.SuspendLayout()
        CType(Me.txtCurrency1Name.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrency1Symbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbShortStaysCleaning.SuspendLayout()
        CType(Me.grpCleaningFeeSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCleaningFeeSplit.SuspendLayout()
        CType(Me.txtPercentOfCleanFeeToMConOwnerBooking.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercentOfCleanFeeToMConMCBooking.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSavedQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSavedQuotes.SuspendLayout()
        CType(Me.txtDaysQuotesValidFor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBookingFee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBookingFee.SuspendLayout()
        CType(Me.ckChargeBookingFeeOnlyWhenCC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingFeeAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radChargeBookingFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.txtMinimumNightsStay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.txtLongStayDailyRateFactor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShortStayDailyRateFactor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShortStayDailyRateThreshold.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.chkChargeCleaningFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlCleaning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCleaning.SuspendLayout()
        CType(Me.txtCleaningFeeDollars.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShortStayCleanThreshold.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.txtDiscountIfOverDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiscountPercent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPoolSpaHeat.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.chkRatesIncludePoolHeat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPoolHeat.SuspendLayout()
        CType(Me.txtMinPoolHeatDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPoolHeatWeekly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWeeklyPoolHeat.SuspendLayout()
        CType(Me.txtWeeklyPoolHeatDollars.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDailyPoolHeat.SuspendLayout()
        CType(Me.txtDailyPoolHeatDollars.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDownPayment.SuspendLayout()
        CType(Me.grpDownPaymentCalcs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDownPaymentCalcs.SuspendLayout()
        CType(Me.ckDepositPercentToIncludeOptionalExtras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDownPaymentMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtC1Amount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtBalanceDueWeeks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOnlineBookings.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.OnlineBookerLBCMaxLength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OnlineBookerLBCMaxLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckOnlineBookerAllowGuestToSetLBC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnforceGapDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAllowOnlineBookings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSettings.SuspendLayout()
        CType(Me.ckAllowQuoteWithinCylavio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTermsList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsTerms2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTermsAndConditions.SuspendLayout()
        CType(Me.GridTerms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSTerms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTerms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.bsQuoteSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsOnlineBookingSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSGlobalQuoteSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabQuoteSettings
        '
        Me.tabQuoteSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabQuoteSettings.Location = New System.Drawing.Point(0, 0)
        Me.tabQuoteSettings.Name = "tabQuoteSettings"
        Me.tabQuoteSettings.SelectedTabPage = Me.tbCurrencyTax
        Me.tabQuoteSettings.Size = New System.Drawing.Size(1320, 687)
        Me.tabQuoteSettings.TabIndex = 0
        Me.tabQuoteSettings.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbCurrencyTax, Me.tbShortStaysCleaning, Me.tbPoolSpaHeat, Me.tabDownPayment, Me.tabOnlineBookings, Me.tabTermsAndConditions})
        '
        'tbCurrencyTax
        '
        Me.tbCurrencyTax.Controls.Add(Me.grpTaxableSettings)
        Me.tbCurrencyTax.Controls.Add(Me.grpLocalTaxSettings)
        Me.tbCurrencyTax.Controls.Add(Me.grpCurrency)
        Me.tbCurrencyTax.Image = CType(resources.GetObject("tbCurrencyTax.Image"), System.Drawing.Image)
        Me.tbCurrencyTax.Name = "tbCurrencyTax"
        Me.tbCurrencyTax.Size = New System.Drawing.Size(1315, 658)
        Me.tbCurrencyTax.Text = "Currency / Tax"
        '
        'grpTaxableSettings
        '
        Me.grpTaxableSettings.Controls.Add(Me.btnCopyTaxableSettingsToAllProperties)
        Me.grpTaxableSettings.Controls.Add(Me.ckChargeTax3OnPoolHeat)
        Me.grpTaxableSettings.Controls.Add(Me.ckChargeTax2OnPoolHeat)
        Me.grpTaxableSettings.Controls.Add(Me.ckChargeTax1OnPoolHeat)
        Me.grpTaxableSettings.Controls.Add(Me.ckChargeTax3OnBookingFee)
        Me.grpTaxableSettings.Controls.Add(Me.ckChargeTax2OnBookingFee)
        Me.grpTaxableSettings.Controls.Add(Me.ckChargeTax1OnBookingFee)
        Me.grpTaxableSettings.Controls.Add(Me.ckChargeTax3OnCleanFee)
        Me.grpTaxableSettings.Controls.Add(Me.ckChargeTax2OnCleanFee)
        Me.grpTaxableSettings.Controls.Add(Me.ckChargeTax1OnCleanFee)
        Me.grpTaxableSettings.Controls.Add(Me.ckChargeTax3OnRental)
        Me.grpTaxableSettings.Controls.Add(Me.ckChargeTax2OnRental)
        Me.grpTaxableSettings.Controls.Add(Me.lblTaxable3)
        Me.grpTaxableSettings.Controls.Add(Me.lblTaxable2)
        Me.grpTaxableSettings.Controls.Add(Me.lblTaxable1)
        Me.grpTaxableSettings.Controls.Add(Me.ckChargeTax1OnRental)
        Me.grpTaxableSettings.Controls.Add(Me.LabelControl20)
        Me.grpTaxableSettings.Controls.Add(Me.LabelControl19)
        Me.grpTaxableSettings.Controls.Add(Me.LabelControl18)
        Me.grpTaxableSettings.Controls.Add(Me.LabelControl17)
        Me.grpTaxableSettings.Controls.Add(Me.LabelControl16)
        Me.grpTaxableSettings.Location = New System.Drawing.Point(44, 183)
        Me.grpTaxableSettings.Name = "grpTaxableSettings"
        Me.grpTaxableSettings.Size = New System.Drawing.Size(666, 234)
        Me.grpTaxableSettings.TabIndex = 103
        Me.grpTaxableSettings.Text = "Taxable Settings"
        '
        'btnCopyTaxableSettingsToAllProperties
        '
        Me.btnCopyTaxableSettingsToAllProperties.Appearance.Options.UseTextOptions = True
        Me.btnCopyTaxableSettingsToAllProperties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnCopyTaxableSettingsToAllProperties.Image = My.Resources.Resources.navCopy16
        Me.btnCopyTaxableSettingsToAllProperties.Location = New System.Drawing.Point(455, 193)
        Me.btnCopyTaxableSettingsToAllProperties.Name = "btnCopyTaxableSettingsToAllProperties"
        Me.btnCopyTaxableSettingsToAllProperties.Size = New System.Drawing.Size(196, 28)
        ToolTipTitleItem10.Text = "Copy to all Properties"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "This copies the 'Taxable Settings' only to all your other properties"
        SuperToolTip17.Items.Add(ToolTipTitleItem10)
        SuperToolTip17.Items.Add(ToolTipItem7)
        Me.btnCopyTaxableSettingsToAllProperties.SuperTip = SuperToolTip17
        Me.btnCopyTaxableSettingsToAllProperties.TabIndex = 20
        Me.btnCopyTaxableSettingsToAllProperties.Text = "Make Default for all Properties..."
        '
        'ckChargeTax3OnPoolHeat
        '
        Me.ckChargeTax3OnPoolHeat.Location = New System.Drawing.Point(509, 168)
        Me.ckChargeTax3OnPoolHeat.Name = "ckChargeTax3OnPoolHeat"
        Me.ckChargeTax3OnPoolHeat.Properties.Caption = ""
        Me.ckChargeTax3OnPoolHeat.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax3OnPoolHeat.Size = New System.Drawing.Size(140, 19)
        Me.ckChargeTax3OnPoolHeat.TabIndex = 19
        '
        'ckChargeTax2OnPoolHeat
        '
        Me.ckChargeTax2OnPoolHeat.Location = New System.Drawing.Point(340, 168)
        Me.ckChargeTax2OnPoolHeat.Name = "ckChargeTax2OnPoolHeat"
        Me.ckChargeTax2OnPoolHeat.Properties.Caption = ""
        Me.ckChargeTax2OnPoolHeat.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax2OnPoolHeat.Size = New System.Drawing.Size(140, 19)
        Me.ckChargeTax2OnPoolHeat.TabIndex = 18
        '
        'ckChargeTax1OnPoolHeat
        '
        Me.ckChargeTax1OnPoolHeat.Location = New System.Drawing.Point(170, 168)
        Me.ckChargeTax1OnPoolHeat.Name = "ckChargeTax1OnPoolHeat"
        Me.ckChargeTax1OnPoolHeat.Properties.Caption = ""
        Me.ckChargeTax1OnPoolHeat.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax1OnPoolHeat.Size = New System.Drawing.Size(140, 19)
        Me.ckChargeTax1OnPoolHeat.TabIndex = 17
        '
        'ckChargeTax3OnBookingFee
        '
        Me.ckChargeTax3OnBookingFee.Location = New System.Drawing.Point(509, 142)
        Me.ckChargeTax3OnBookingFee.Name = "ckChargeTax3OnBookingFee"
        Me.ckChargeTax3OnBookingFee.Properties.Caption = ""
        Me.ckChargeTax3OnBookingFee.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax3OnBookingFee.Size = New System.Drawing.Size(140, 19)
        Me.ckChargeTax3OnBookingFee.TabIndex = 16
        '
        'ckChargeTax2OnBookingFee
        '
        Me.ckChargeTax2OnBookingFee.Location = New System.Drawing.Point(340, 142)
        Me.ckChargeTax2OnBookingFee.Name = "ckChargeTax2OnBookingFee"
        Me.ckChargeTax2OnBookingFee.Properties.Caption = ""
        Me.ckChargeTax2OnBookingFee.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax2OnBookingFee.Size = New System.Drawing.Size(140, 19)
        Me.ckChargeTax2OnBookingFee.TabIndex = 15
        '
        'ckChargeTax1OnBookingFee
        '
        Me.ckChargeTax1OnBookingFee.Location = New System.Drawing.Point(170, 142)
        Me.ckChargeTax1OnBookingFee.Name = "ckChargeTax1OnBookingFee"
        Me.ckChargeTax1OnBookingFee.Properties.Caption = ""
        Me.ckChargeTax1OnBookingFee.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax1OnBookingFee.Size = New System.Drawing.Size(140, 19)
        Me.ckChargeTax1OnBookingFee.TabIndex = 14
        '
        'ckChargeTax3OnCleanFee
        '
        Me.ckChargeTax3OnCleanFee.Location = New System.Drawing.Point(509, 116)
        Me.ckChargeTax3OnCleanFee.Name = "ckChargeTax3OnCleanFee"
        Me.ckChargeTax3OnCleanFee.Properties.Caption = ""
        Me.ckChargeTax3OnCleanFee.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax3OnCleanFee.Size = New System.Drawing.Size(140, 19)
        Me.ckChargeTax3OnCleanFee.TabIndex = 13
        '
        'ckChargeTax2OnCleanFee
        '
        Me.ckChargeTax2OnCleanFee.Location = New System.Drawing.Point(340, 116)
        Me.ckChargeTax2OnCleanFee.Name = "ckChargeTax2OnCleanFee"
        Me.ckChargeTax2OnCleanFee.Properties.Caption = ""
        Me.ckChargeTax2OnCleanFee.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax2OnCleanFee.Size = New System.Drawing.Size(140, 19)
        Me.ckChargeTax2OnCleanFee.TabIndex = 12
        '
        'ckChargeTax1OnCleanFee
        '
        Me.ckChargeTax1OnCleanFee.Location = New System.Drawing.Point(170, 116)
        Me.ckChargeTax1OnCleanFee.Name = "ckChargeTax1OnCleanFee"
        Me.ckChargeTax1OnCleanFee.Properties.Caption = ""
        Me.ckChargeTax1OnCleanFee.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax1OnCleanFee.Size = New System.Drawing.Size(140, 19)
        Me.ckChargeTax1OnCleanFee.TabIndex = 11
        '
        'ckChargeTax3OnRental
        '
        Me.ckChargeTax3OnRental.Location = New System.Drawing.Point(509, 90)
        Me.ckChargeTax3OnRental.Name = "ckChargeTax3OnRental"
        Me.ckChargeTax3OnRental.Properties.Caption = ""
        Me.ckChargeTax3OnRental.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax3OnRental.Size = New System.Drawing.Size(140, 19)
        Me.ckChargeTax3OnRental.TabIndex = 10
        '
        'ckChargeTax2OnRental
        '
        Me.ckChargeTax2OnRental.Location = New System.Drawing.Point(340, 90)
        Me.ckChargeTax2OnRental.Name = "ckChargeTax2OnRental"
        Me.ckChargeTax2OnRental.Properties.Caption = ""
        Me.ckChargeTax2OnRental.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax2OnRental.Size = New System.Drawing.Size(140, 19)
        Me.ckChargeTax2OnRental.TabIndex = 9
        '
        'lblTaxable3
        '
        Me.lblTaxable3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTaxable3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTaxable3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTaxable3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTaxable3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTaxable3.Location = New System.Drawing.Point(509, 57)
        Me.lblTaxable3.Name = "lblTaxable3"
        Me.lblTaxable3.Size = New System.Drawing.Size(140, 27)
        Me.lblTaxable3.TabIndex = 8
        Me.lblTaxable3.Text = "Charge Tax 3?"
        '
        'lblTaxable2
        '
        Me.lblTaxable2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTaxable2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTaxable2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTaxable2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTaxable2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTaxable2.Location = New System.Drawing.Point(340, 57)
        Me.lblTaxable2.Name = "lblTaxable2"
        Me.lblTaxable2.Size = New System.Drawing.Size(140, 27)
        Me.lblTaxable2.TabIndex = 7
        Me.lblTaxable2.Text = "Charge Tax 2?"
        '
        'lblTaxable1
        '
        Me.lblTaxable1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTaxable1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTaxable1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTaxable1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTaxable1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTaxable1.Location = New System.Drawing.Point(170, 57)
        Me.lblTaxable1.Name = "lblTaxable1"
        Me.lblTaxable1.Size = New System.Drawing.Size(140, 27)
        Me.lblTaxable1.TabIndex = 6
        Me.lblTaxable1.Text = "Charge Tax 1?"
        '
        'ckChargeTax1OnRental
        '
        Me.ckChargeTax1OnRental.Location = New System.Drawing.Point(170, 90)
        Me.ckChargeTax1OnRental.Name = "ckChargeTax1OnRental"
        Me.ckChargeTax1OnRental.Properties.Caption = ""
        Me.ckChargeTax1OnRental.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ckChargeTax1OnRental.Size = New System.Drawing.Size(140, 19)
        Me.ckChargeTax1OnRental.TabIndex = 5
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(12, 29)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(275, 13)
        Me.LabelControl20.TabIndex = 4
        Me.LabelControl20.Text = "Check the taxes that are applicable to the following items"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl19.Location = New System.Drawing.Point(69, 171)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl19.TabIndex = 3
        Me.LabelControl19.Text = "Pool Heating"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl18.Location = New System.Drawing.Point(69, 145)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl18.TabIndex = 2
        Me.LabelControl18.Text = "Booking Fee"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Location = New System.Drawing.Point(69, 119)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl17.TabIndex = 1
        Me.LabelControl17.Text = "Clean Fee"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl16.Location = New System.Drawing.Point(69, 93)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl16.TabIndex = 0
        Me.LabelControl16.Text = "Rental"
        '
        'grpLocalTaxSettings
        '
        Me.grpLocalTaxSettings.Controls.Add(Me.txtOtherTax)
        Me.grpLocalTaxSettings.Controls.Add(Me.lblOtherTax)
        Me.grpLocalTaxSettings.Controls.Add(Me.Label1)
        Me.grpLocalTaxSettings.Controls.Add(Me.Label2)
        Me.grpLocalTaxSettings.Controls.Add(Me.btnAddTaxLocation)
        Me.grpLocalTaxSettings.Controls.Add(Me.txtTaxPercent)
        Me.grpLocalTaxSettings.Controls.Add(Me.txtTouristTax)
        Me.grpLocalTaxSettings.Controls.Add(Me.cmbTaxLocation)
        Me.grpLocalTaxSettings.Controls.Add(Me.txtSalesTax)
        Me.grpLocalTaxSettings.Controls.Add(Me.lblTouristTax)
        Me.grpLocalTaxSettings.Controls.Add(Me.lblSalesTax)
        Me.grpLocalTaxSettings.Location = New System.Drawing.Point(360, 13)
        Me.grpLocalTaxSettings.Name = "grpLocalTaxSettings"
        Me.grpLocalTaxSettings.Size = New System.Drawing.Size(350, 164)
        Me.grpLocalTaxSettings.TabIndex = 102
        Me.grpLocalTaxSettings.Text = "Local Tax Settings"
        '
        'txtOtherTax
        '
        Me.txtOtherTax.Location = New System.Drawing.Point(227, 106)
        Me.txtOtherTax.Name = "txtOtherTax"
        Me.txtOtherTax.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOtherTax.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtOtherTax.Properties.ReadOnly = True
        Me.txtOtherTax.Size = New System.Drawing.Size(39, 20)
        Me.txtOtherTax.TabIndex = 100
        '
        'lblOtherTax
        '
        Me.lblOtherTax.Location = New System.Drawing.Point(43, 109)
        Me.lblOtherTax.Name = "lblOtherTax"
        Me.lblOtherTax.Size = New System.Drawing.Size(158, 23)
        Me.lblOtherTax.TabIndex = 99
        Me.lblOtherTax.Text = "Other Tax %"
        Me.lblOtherTax.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 13)
        Me.Label1.TabIndex = 90
        Me.Label1.Text = "Location (for Tax calcs)"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(23, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(178, 17)
        Me.Label2.TabIndex = 86
        Me.Label2.Text = "Total Tax Percent in your region %"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnAddTaxLocation
        '
        Me.btnAddTaxLocation.Location = New System.Drawing.Point(290, 25)
        Me.btnAddTaxLocation.Name = "btnAddTaxLocation"
        Me.btnAddTaxLocation.Size = New System.Drawing.Size(46, 26)
        Me.btnAddTaxLocation.TabIndex = 98
        Me.btnAddTaxLocation.Text = "Add"
        '
        'txtTaxPercent
        '
        Me.txtTaxPercent.Location = New System.Drawing.Point(227, 129)
        Me.txtTaxPercent.Name = "txtTaxPercent"
        Me.txtTaxPercent.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTaxPercent.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTaxPercent.Properties.ReadOnly = True
        Me.txtTaxPercent.Size = New System.Drawing.Size(39, 20)
        Me.txtTaxPercent.TabIndex = 89
        '
        'txtTouristTax
        '
        Me.txtTouristTax.Location = New System.Drawing.Point(227, 83)
        Me.txtTouristTax.Name = "txtTouristTax"
        Me.txtTouristTax.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTouristTax.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTouristTax.Properties.ReadOnly = True
        Me.txtTouristTax.Size = New System.Drawing.Size(39, 20)
        Me.txtTouristTax.TabIndex = 95
        '
        'cmbTaxLocation
        '
        Me.cmbTaxLocation.EditValue = 0
        Me.cmbTaxLocation.Location = New System.Drawing.Point(155, 31)
        Me.cmbTaxLocation.Name = "cmbTaxLocation"
        Me.cmbTaxLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTaxLocation.Properties.DataSource = Me.BSTaxRates
        Me.cmbTaxLocation.Properties.DisplayMember = "Location"
        Me.cmbTaxLocation.Properties.ValueMember = "ID"
        Me.cmbTaxLocation.Properties.View = Me.GridLookUpEdit1View
        Me.cmbTaxLocation.Size = New System.Drawing.Size(129, 20)
        Me.cmbTaxLocation.TabIndex = 91
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colLocation})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colLocation, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colLocation
        '
        Me.colLocation.Caption = "Tax Location"
        Me.colLocation.FieldName = "Location"
        Me.colLocation.Name = "colLocation"
        Me.colLocation.Visible = True
        Me.colLocation.VisibleIndex = 0
        '
        'txtSalesTax
        '
        Me.txtSalesTax.Location = New System.Drawing.Point(227, 60)
        Me.txtSalesTax.Name = "txtSalesTax"
        Me.txtSalesTax.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSalesTax.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSalesTax.Properties.ReadOnly = True
        Me.txtSalesTax.Size = New System.Drawing.Size(39, 20)
        Me.txtSalesTax.TabIndex = 94
        '
        'lblTouristTax
        '
        Me.lblTouristTax.Location = New System.Drawing.Point(43, 86)
        Me.lblTouristTax.Name = "lblTouristTax"
        Me.lblTouristTax.Size = New System.Drawing.Size(158, 17)
        Me.lblTouristTax.TabIndex = 92
        Me.lblTouristTax.Text = "Tourist Tax %"
        Me.lblTouristTax.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSalesTax
        '
        Me.lblSalesTax.Location = New System.Drawing.Point(43, 63)
        Me.lblSalesTax.Name = "lblSalesTax"
        Me.lblSalesTax.Size = New System.Drawing.Size(158, 17)
        Me.lblSalesTax.TabIndex = 93
        Me.lblSalesTax.Text = "Sales Tax %"
        Me.lblSalesTax.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grpCurrency
        '
        Me.grpCurrency.Controls.Add(Me.LabelControl15)
        Me.grpCurrency.Controls.Add(Me.LabelControl4)
        Me.grpCurrency.Controls.Add(Me.gleBaseCurrency)
        Me.grpCurrency.Controls.Add(Me.LabelControl3)
        Me.grpCurrency.Controls.Add(Me.pnlCurrency1)
        Me.grpCurrency.Controls.Add(Me.LabelControl5)
        Me.grpCurrency.Location = New System.Drawing.Point(44, 13)
        Me.grpCurrency.Name = "grpCurrency"
        Me.grpCurrency.Size = New System.Drawing.Size(295, 164)
        Me.grpCurrency.TabIndex = 101
        Me.grpCurrency.Text = "Currency"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Location = New System.Drawing.Point(16, 75)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(272, 51)
        Me.LabelControl15.TabIndex = 103
        Me.LabelControl15.Text = "If your currency is not listed, please contact Cylavio with the Name, Code and Sym" & _
    "bol and we will add the currency for you."
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(16, 30)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(175, 13)
        Me.LabelControl4.TabIndex = 102
        Me.LabelControl4.Text = "Select the currency for this property"
        '
        'gleBaseCurrency
        '
        Me.gleBaseCurrency.EditValue = "<Null>"
        Me.gleBaseCurrency.Location = New System.Drawing.Point(16, 49)
        Me.gleBaseCurrency.Name = "gleBaseCurrency"
        Me.gleBaseCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleBaseCurrency.Properties.DisplayMember = "Name"
        Me.gleBaseCurrency.Properties.ValueMember = "Code"
        Me.gleBaseCurrency.Properties.View = Me.GridView1
        Me.gleBaseCurrency.Size = New System.Drawing.Size(185, 20)
        Me.gleBaseCurrency.TabIndex = 101
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Code"
        Me.GridColumn1.FieldName = "Code"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.FixedWidth = True
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 50
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Name"
        Me.GridColumn2.FieldName = "Name"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 275
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "Symbol"
        Me.GridColumn3.FieldName = "Symbol"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.FixedWidth = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 65
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(343, 25)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl3.TabIndex = 85
        Me.LabelControl3.Text = "Symbol"
        Me.LabelControl3.Visible = False
        '
        'pnlCurrency1
        '
        Me.pnlCurrency1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCurrency1.Controls.Add(Me.LabelControl1)
        Me.pnlCurrency1.Controls.Add(Me.txtCurrency1Name)
        Me.pnlCurrency1.Controls.Add(Me.txtCurrency1Symbol)
        Me.pnlCurrency1.Location = New System.Drawing.Point(264, 49)
        Me.pnlCurrency1.Name = "pnlCurrency1"
        Me.pnlCurrency1.Size = New System.Drawing.Size(243, 29)
        Me.pnlCurrency1.TabIndex = 99
        Me.pnlCurrency1.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(2, 7)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Currency"
        '
        'txtCurrency1Name
        '
        Me.txtCurrency1Name.EditValue = ""
        Me.txtCurrency1Name.Location = New System.Drawing.Point(142, 4)
        Me.txtCurrency1Name.Name = "txtCurrency1Name"
        Me.txtCurrency1Name.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCurrency1Name.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCurrency1Name.Properties.MaxLength = 20
        Me.txtCurrency1Name.Size = New System.Drawing.Size(89, 20)
        Me.txtCurrency1Name.TabIndex = 37
        '
        'txtCurrency1Symbol
        '
        Me.txtCurrency1Symbol.EditValue = ""
        Me.txtCurrency1Symbol.Location = New System.Drawing.Point(76, 4)
        Me.txtCurrency1Symbol.Name = "txtCurrency1Symbol"
        Me.txtCurrency1Symbol.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCurrency1Symbol.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCurrency1Symbol.Properties.Mask.EditMask = " "
        Me.txtCurrency1Symbol.Properties.MaxLength = 2
        Me.txtCurrency1Symbol.Size = New System.Drawing.Size(39, 20)
        Me.txtCurrency1Symbol.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(409, 25)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl5.TabIndex = 88
        Me.LabelControl5.Text = "Name"
        Me.LabelControl5.Visible = False
        '
        'tbShortStaysCleaning
        '
        Me.tbShortStaysCleaning.Controls.Add(Me.grpCleaningFeeSplit)
        Me.tbShortStaysCleaning.Controls.Add(Me.grpSavedQuotes)
        Me.tbShortStaysCleaning.Controls.Add(Me.grpBookingFee)
        Me.tbShortStaysCleaning.Controls.Add(Me.GroupControl5)
        Me.tbShortStaysCleaning.Controls.Add(Me.GroupControl8)
        Me.tbShortStaysCleaning.Controls.Add(Me.LabelControl6)
        Me.tbShortStaysCleaning.Controls.Add(Me.GroupControl7)
        Me.tbShortStaysCleaning.Controls.Add(Me.GroupControl6)
        Me.tbShortStaysCleaning.Image = CType(resources.GetObject("tbShortStaysCleaning.Image"), System.Drawing.Image)
        Me.tbShortStaysCleaning.Name = "tbShortStaysCleaning"
        Me.tbShortStaysCleaning.Size = New System.Drawing.Size(1315, 658)
        Me.tbShortStaysCleaning.Text = "Short Stays / Cleaning / Other"
        '
        'grpCleaningFeeSplit
        '
        Me.grpCleaningFeeSplit.Controls.Add(Me.LabelControl27)
        Me.grpCleaningFeeSplit.Controls.Add(Me.LabelControl23)
        Me.grpCleaningFeeSplit.Controls.Add(Me.LabelControl26)
        Me.grpCleaningFeeSplit.Controls.Add(Me.LabelControl24)
        Me.grpCleaningFeeSplit.Controls.Add(Me.txtPercentOfCleanFeeToMConOwnerBooking)
        Me.grpCleaningFeeSplit.Controls.Add(Me.LabelControl25)
        Me.grpCleaningFeeSplit.Controls.Add(Me.txtPercentOfCleanFeeToMConMCBooking)
        Me.grpCleaningFeeSplit.Location = New System.Drawing.Point(296, 226)
        Me.grpCleaningFeeSplit.Name = "grpCleaningFeeSplit"
        Me.grpCleaningFeeSplit.Size = New System.Drawing.Size(220, 84)
        Me.grpCleaningFeeSplit.TabIndex = 109
        Me.grpCleaningFeeSplit.Text = "Cleaning Fee Split (global setting)"
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(178, 60)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl27.TabIndex = 54
        Me.LabelControl27.Text = "%"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(11, 24)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(164, 13)
        Me.LabelControl23.TabIndex = 0
        Me.LabelControl23.Text = "Percentage of Cleaning Fee to MC"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(78, 59)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl26.TabIndex = 53
        Me.LabelControl26.Text = "%"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(19, 40)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl24.TabIndex = 1
        Me.LabelControl24.Text = "MC Bookings"
        '
        'txtPercentOfCleanFeeToMConOwnerBooking
        '
        Me.txtPercentOfCleanFeeToMConOwnerBooking.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPercentOfCleanFeeToMConOwnerBooking.Location = New System.Drawing.Point(118, 57)
        Me.txtPercentOfCleanFeeToMConOwnerBooking.Name = "txtPercentOfCleanFeeToMConOwnerBooking"
        Me.txtPercentOfCleanFeeToMConOwnerBooking.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtPercentOfCleanFeeToMConOwnerBooking.Properties.IsFloatValue = False
        Me.txtPercentOfCleanFeeToMConOwnerBooking.Properties.Mask.EditMask = "n0"
        Me.txtPercentOfCleanFeeToMConOwnerBooking.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.txtPercentOfCleanFeeToMConOwnerBooking.Size = New System.Drawing.Size(54, 20)
        ToolTipTitleItem11.Text = "Quotes Validity"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "When you or a guest saves a quote, this is the number of days the quote is valid " & _
    "for." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "After " & _
    "this time, the quote details will be saved in a quote archive for your future ref" & _
    "erence."
        SuperToolTip18.Items.Add(ToolTipTitleItem11)
        SuperToolTip18.Items.Add(ToolTipItem8)
        Me.txtPercentOfCleanFeeToMConOwnerBooking.SuperTip = SuperToolTip18
        Me.txtPercentOfCleanFeeToMConOwnerBooking.TabIndex = 52
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(118, 40)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl25.TabIndex = 2
        Me.LabelControl25.Text = "Owner Bookings"
        '
        'txtPercentOfCleanFeeToMConMCBooking
        '
        Me.txtPercentOfCleanFeeToMConMCBooking.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPercentOfCleanFeeToMConMCBooking.Location = New System.Drawing.Point(19, 56)
        Me.txtPercentOfCleanFeeToMConMCBooking.Name = "txtPercentOfCleanFeeToMConMCBooking"
        Me.txtPercentOfCleanFeeToMConMCBooking.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtPercentOfCleanFeeToMConMCBooking.Properties.IsFloatValue = False
        Me.txtPercentOfCleanFeeToMConMCBooking.Properties.Mask.EditMask = "n0"
        Me.txtPercentOfCleanFeeToMConMCBooking.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.txtPercentOfCleanFeeToMConMCBooking.Size = New System.Drawing.Size(54, 20)
        ToolTipTitleItem12.Text = "Quotes Validity"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "When you or a guest saves a quote, this is the number of days the quote is valid " & _
    "for." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "After " & _
    "this time, the quote details will be saved in a quote archive for your future ref" & _
    "erence."
        SuperToolTip9.Items.Add(ToolTipTitleItem12)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.txtPercentOfCleanFeeToMConMCBooking.SuperTip = SuperToolTip9
        Me.txtPercentOfCleanFeeToMConMCBooking.TabIndex = 51
        '
        'grpSavedQuotes
        '
        Me.grpSavedQuotes.Controls.Add(Me.txtDaysQuotesValidFor)
        Me.grpSavedQuotes.Controls.Add(Me.LabelControl22)
        Me.grpSavedQuotes.Controls.Add(Me.LabelControl21)
        Me.grpSavedQuotes.Location = New System.Drawing.Point(3, 438)
        Me.grpSavedQuotes.Name = "grpSavedQuotes"
        Me.grpSavedQuotes.Size = New System.Drawing.Size(513, 55)
        Me.grpSavedQuotes.TabIndex = 108
        Me.grpSavedQuotes.Text = "Saved Quotes"
        '
        'txtDaysQuotesValidFor
        '
        Me.txtDaysQuotesValidFor.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDaysQuotesValidFor.Location = New System.Drawing.Point(99, 26)
        Me.txtDaysQuotesValidFor.Name = "txtDaysQuotesValidFor"
        Me.txtDaysQuotesValidFor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDaysQuotesValidFor.Properties.IsFloatValue = False
        Me.txtDaysQuotesValidFor.Properties.Mask.EditMask = "n0"
        Me.txtDaysQuotesValidFor.Properties.MaxValue = New Decimal(New Integer() {365, 0, 0, 0})
        Me.txtDaysQuotesValidFor.Size = New System.Drawing.Size(54, 20)
        ToolTipTitleItem13.Text = "Quotes Validity"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "When you or a guest saves a quote, this is the number of days the quote is valid " & _
    "for." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "After " & _
    "this time, the quote details will be saved in a quote archive for your future ref" & _
    "erence."
        SuperToolTip8.Items.Add(ToolTipTitleItem13)
        SuperToolTip8.Items.Add(ToolTipItem10)
        Me.txtDaysQuotesValidFor.SuperTip = SuperToolTip8
        Me.txtDaysQuotesValidFor.TabIndex = 50
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(162, 29)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl22.TabIndex = 1
        Me.LabelControl22.Text = "days"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(14, 29)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl21.TabIndex = 0
        Me.LabelControl21.Text = "Quotes Valid for"
        '
        'grpBookingFee
        '
        Me.grpBookingFee.Controls.Add(Me.ckChargeBookingFeeOnlyWhenCC)
        Me.grpBookingFee.Controls.Add(Me.txtBookingFeeAmount)
        Me.grpBookingFee.Controls.Add(Me.lblBookingFeeAmount)
        Me.grpBookingFee.Controls.Add(Me.radChargeBookingFee)
        Me.grpBookingFee.Location = New System.Drawing.Point(296, 3)
        Me.grpBookingFee.Name = "grpBookingFee"
        Me.grpBookingFee.Size = New System.Drawing.Size(220, 120)
        Me.grpBookingFee.TabIndex = 107
        Me.grpBookingFee.Text = "Booking Fee (this goes to MC)"
        '
        'ckChargeBookingFeeOnlyWhenCC
        '
        Me.ckChargeBookingFeeOnlyWhenCC.Location = New System.Drawing.Point(5, 89)
        Me.ckChargeBookingFeeOnlyWhenCC.Name = "ckChargeBookingFeeOnlyWhenCC"
        Me.ckChargeBookingFeeOnlyWhenCC.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ckChargeBookingFeeOnlyWhenCC.Properties.Appearance.Options.UseTextOptions = True
        Me.ckChargeBookingFeeOnlyWhenCC.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.ckChargeBookingFeeOnlyWhenCC.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ckChargeBookingFeeOnlyWhenCC.Properties.AutoHeight = False
        Me.ckChargeBookingFeeOnlyWhenCC.Properties.Caption = "Only charge when guest chooses<br>to pay by Card on online booker"
        Me.ckChargeBookingFeeOnlyWhenCC.Size = New System.Drawing.Size(197, 30)
        Me.ckChargeBookingFeeOnlyWhenCC.TabIndex = 111
        '
        'txtBookingFeeAmount
        '
        Me.txtBookingFeeAmount.Location = New System.Drawing.Point(113, 65)
        Me.txtBookingFeeAmount.Name = "txtBookingFeeAmount"
        Me.txtBookingFeeAmount.Properties.Mask.EditMask = "f2"
        Me.txtBookingFeeAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBookingFeeAmount.Size = New System.Drawing.Size(76, 20)
        Me.txtBookingFeeAmount.TabIndex = 110
        '
        'lblBookingFeeAmount
        '
        Me.lblBookingFeeAmount.Location = New System.Drawing.Point(113, 46)
        Me.lblBookingFeeAmount.Name = "lblBookingFeeAmount"
        Me.lblBookingFeeAmount.Size = New System.Drawing.Size(37, 13)
        Me.lblBookingFeeAmount.TabIndex = 109
        Me.lblBookingFeeAmount.Text = "Amount"
        '
        'radChargeBookingFee
        '
        Me.radChargeBookingFee.Location = New System.Drawing.Point(5, 25)
        Me.radChargeBookingFee.Name = "radChargeBookingFee"
        Me.radChargeBookingFee.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "No booking fee"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Flat fee"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Percentage")})
        Me.radChargeBookingFee.Size = New System.Drawing.Size(102, 60)
        Me.radChargeBookingFee.TabIndex = 108
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.LabelControl2)
        Me.GroupControl5.Controls.Add(Me.LabelControl9)
        Me.GroupControl5.Controls.Add(Me.txtMinimumNightsStay)
        Me.GroupControl5.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(285, 120)
        Me.GroupControl5.TabIndex = 103
        Me.GroupControl5.Text = "Minimum Nights Stay"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(16, 29)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(256, 45)
        Me.LabelControl2.TabIndex = 46
        Me.LabelControl2.Text = "This is the default for the selected property. You can override this for certain " & _
    "date ranges when editing rate sets"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(16, 80)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl9.TabIndex = 44
        Me.LabelControl9.Text = "Minimum Nights Stay"
        '
        'txtMinimumNightsStay
        '
        Me.txtMinimumNightsStay.Location = New System.Drawing.Point(120, 77)
        Me.txtMinimumNightsStay.Name = "txtMinimumNightsStay"
        Me.txtMinimumNightsStay.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMinimumNightsStay.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMinimumNightsStay.Size = New System.Drawing.Size(77, 20)
        Me.txtMinimumNightsStay.TabIndex = 45
        '
        'GroupControl8
        '
        Me.GroupControl8.Controls.Add(Me.txtLongStayDailyRateFactor)
        Me.GroupControl8.Controls.Add(Me.LabelControl10)
        Me.GroupControl8.Controls.Add(Me.Label7)
        Me.GroupControl8.Controls.Add(Me.txtShortStayDailyRateFactor)
        Me.GroupControl8.Controls.Add(Me.Label9)
        Me.GroupControl8.Controls.Add(Me.Label8)
        Me.GroupControl8.Controls.Add(Me.txtShortStayDailyRateThreshold)
        Me.GroupControl8.Controls.Add(Me.txtOddDaysLength)
        Me.GroupControl8.Controls.Add(Me.Label6)
        Me.GroupControl8.Location = New System.Drawing.Point(3, 317)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(513, 115)
        Me.GroupControl8.TabIndex = 106
        Me.GroupControl8.Text = "Short Stays"
        '
        'txtLongStayDailyRateFactor
        '
        Me.txtLongStayDailyRateFactor.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtLongStayDailyRateFactor.Location = New System.Drawing.Point(460, 83)
        Me.txtLongStayDailyRateFactor.Name = "txtLongStayDailyRateFactor"
        Me.txtLongStayDailyRateFactor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtLongStayDailyRateFactor.Properties.IsFloatValue = False
        Me.txtLongStayDailyRateFactor.Properties.Mask.EditMask = "N00"
        Me.txtLongStayDailyRateFactor.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtLongStayDailyRateFactor.Properties.MinValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtLongStayDailyRateFactor.Size = New System.Drawing.Size(33, 20)
        Me.txtLongStayDailyRateFactor.TabIndex = 16
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl10.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(15, 25)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(480, 30)
        Me.LabelControl10.TabIndex = 47
        Me.LabelControl10.Text = "The settings below are ignored for rate sets with Daily or Monthly Rates. These s" & _
    "ettings are for weekly rate sets only."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(141, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "If length of stay is less than"
        '
        'txtShortStayDailyRateFactor
        '
        Me.txtShortStayDailyRateFactor.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtShortStayDailyRateFactor.Location = New System.Drawing.Point(433, 55)
        Me.txtShortStayDailyRateFactor.Name = "txtShortStayDailyRateFactor"
        Me.txtShortStayDailyRateFactor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtShortStayDailyRateFactor.Properties.IsFloatValue = False
        Me.txtShortStayDailyRateFactor.Properties.Mask.EditMask = "N00"
        Me.txtShortStayDailyRateFactor.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtShortStayDailyRateFactor.Properties.MinValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtShortStayDailyRateFactor.Size = New System.Drawing.Size(33, 20)
        Me.txtShortStayDailyRateFactor.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(191, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(243, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "days then the daily rate is weekly rate divided by"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(197, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "For odd days (ie not whole weeks) over"
        '
        'txtShortStayDailyRateThreshold
        '
        Me.txtShortStayDailyRateThreshold.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtShortStayDailyRateThreshold.Location = New System.Drawing.Point(156, 55)
        Me.txtShortStayDailyRateThreshold.Name = "txtShortStayDailyRateThreshold"
        Me.txtShortStayDailyRateThreshold.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtShortStayDailyRateThreshold.Properties.IsFloatValue = False
        Me.txtShortStayDailyRateThreshold.Properties.Mask.EditMask = "N00"
        Me.txtShortStayDailyRateThreshold.Properties.MaxValue = New Decimal(New Integer() {14, 0, 0, 0})
        Me.txtShortStayDailyRateThreshold.Properties.MinValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtShortStayDailyRateThreshold.Size = New System.Drawing.Size(33, 20)
        Me.txtShortStayDailyRateThreshold.TabIndex = 17
        '
        'txtOddDaysLength
        '
        Me.txtOddDaysLength.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtOddDaysLength.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtOddDaysLength.Location = New System.Drawing.Point(205, 86)
        Me.txtOddDaysLength.Name = "txtOddDaysLength"
        Me.txtOddDaysLength.Size = New System.Drawing.Size(21, 13)
        Me.txtOddDaysLength.TabIndex = 19
        Me.txtOddDaysLength.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(220, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(241, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "days, the daily rate is the weekly rate divided by"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl6.Location = New System.Drawing.Point(3, 499)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(236, 13)
        Me.LabelControl6.TabIndex = 102
        Me.LabelControl6.Text = "Note: All prices entered must EXCLUDE tax"
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.chkChargeCleaningFee)
        Me.GroupControl7.Controls.Add(Me.pnlCleaning)
        Me.GroupControl7.Location = New System.Drawing.Point(3, 226)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(285, 85)
        Me.GroupControl7.TabIndex = 105
        Me.GroupControl7.Text = "Cleaning Fee"
        '
        'chkChargeCleaningFee
        '
        Me.chkChargeCleaningFee.EditValue = 0
        Me.chkChargeCleaningFee.Location = New System.Drawing.Point(12, 25)
        Me.chkChargeCleaningFee.Name = "chkChargeCleaningFee"
        Me.chkChargeCleaningFee.Properties.Caption = "Charge a cleaning fee for short bookings?"
        Me.chkChargeCleaningFee.Properties.ValueChecked = -1
        Me.chkChargeCleaningFee.Properties.ValueUnchecked = 0
        Me.chkChargeCleaningFee.Size = New System.Drawing.Size(345, 19)
        Me.chkChargeCleaningFee.TabIndex = 42
        '
        'pnlCleaning
        '
        Me.pnlCleaning.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCleaning.Controls.Add(Me.txtCleaningFeeDollars)
        Me.pnlCleaning.Controls.Add(Me.txtShortStayCleanThreshold)
        Me.pnlCleaning.Controls.Add(Me.lblClean4)
        Me.pnlCleaning.Controls.Add(Me.lblclean3)
        Me.pnlCleaning.Controls.Add(Me.lblClean1)
        Me.pnlCleaning.Location = New System.Drawing.Point(2, 44)
        Me.pnlCleaning.Name = "pnlCleaning"
        Me.pnlCleaning.Size = New System.Drawing.Size(283, 39)
        Me.pnlCleaning.TabIndex = 0
        '
        'txtCleaningFeeDollars
        '
        Me.txtCleaningFeeDollars.EditValue = ""
        Me.txtCleaningFeeDollars.Location = New System.Drawing.Point(56, 9)
        Me.txtCleaningFeeDollars.Name = "txtCleaningFeeDollars"
        Me.txtCleaningFeeDollars.Properties.Mask.EditMask = " "
        Me.txtCleaningFeeDollars.Size = New System.Drawing.Size(39, 20)
        Me.txtCleaningFeeDollars.TabIndex = 50
        '
        'txtShortStayCleanThreshold
        '
        Me.txtShortStayCleanThreshold.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShortStayCleanThreshold.Location = New System.Drawing.Point(212, 9)
        Me.txtShortStayCleanThreshold.Name = "txtShortStayCleanThreshold"
        Me.txtShortStayCleanThreshold.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtShortStayCleanThreshold.Properties.IsFloatValue = False
        Me.txtShortStayCleanThreshold.Properties.Mask.EditMask = "N00"
        Me.txtShortStayCleanThreshold.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.txtShortStayCleanThreshold.Size = New System.Drawing.Size(33, 20)
        Me.txtShortStayCleanThreshold.TabIndex = 49
        '
        'lblClean4
        '
        Me.lblClean4.AutoSize = True
        Me.lblClean4.Location = New System.Drawing.Point(248, 12)
        Me.lblClean4.Name = "lblClean4"
        Me.lblClean4.Size = New System.Drawing.Size(30, 13)
        Me.lblClean4.TabIndex = 48
        Me.lblClean4.Text = "days"
        '
        'lblclean3
        '
        Me.lblclean3.AutoSize = True
        Me.lblclean3.Location = New System.Drawing.Point(98, 12)
        Me.lblclean3.Name = "lblclean3"
        Me.lblclean3.Size = New System.Drawing.Size(112, 13)
        Me.lblclean3.TabIndex = 47
        Me.lblclean3.Text = "for bookings less than"
        '
        'lblClean1
        '
        Me.lblClean1.AutoSize = True
        Me.lblClean1.Location = New System.Drawing.Point(5, 12)
        Me.lblClean1.Name = "lblClean1"
        Me.lblClean1.Size = New System.Drawing.Size(51, 13)
        Me.lblClean1.TabIndex = 45
        Me.lblClean1.Text = "Charge $"
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.LabelControl14)
        Me.GroupControl6.Controls.Add(Me.LabelControl11)
        Me.GroupControl6.Controls.Add(Me.LabelControl12)
        Me.GroupControl6.Controls.Add(Me.txtDiscountIfOverDays)
        Me.GroupControl6.Controls.Add(Me.LabelControl13)
        Me.GroupControl6.Controls.Add(Me.txtDiscountPercent)
        Me.GroupControl6.Location = New System.Drawing.Point(3, 129)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(513, 91)
        Me.GroupControl6.TabIndex = 104
        Me.GroupControl6.Text = "Discount"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl14.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(16, 26)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(492, 30)
        Me.LabelControl14.TabIndex = 53
        Me.LabelControl14.Text = "The discount is calculated on the base rental rate before tax and before any agen" & _
    "t discount or mark-ups. The discount will not be applied to the cost of any mand" & _
    "atory or optional extras"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(14, 62)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl11.TabIndex = 48
        Me.LabelControl11.Text = "Discount by"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(138, 62)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl12.TabIndex = 49
        Me.LabelControl12.Text = "% if duration is over"
        '
        'txtDiscountIfOverDays
        '
        Me.txtDiscountIfOverDays.Location = New System.Drawing.Point(244, 59)
        Me.txtDiscountIfOverDays.Name = "txtDiscountIfOverDays"
        Me.txtDiscountIfOverDays.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDiscountIfOverDays.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDiscountIfOverDays.Properties.Mask.EditMask = "f0"
        Me.txtDiscountIfOverDays.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDiscountIfOverDays.Size = New System.Drawing.Size(43, 20)
        Me.txtDiscountIfOverDays.TabIndex = 52
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(296, 62)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl13.TabIndex = 50
        Me.LabelControl13.Text = "nights"
        '
        'txtDiscountPercent
        '
        Me.txtDiscountPercent.Location = New System.Drawing.Point(78, 59)
        Me.txtDiscountPercent.Name = "txtDiscountPercent"
        Me.txtDiscountPercent.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDiscountPercent.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDiscountPercent.Properties.Mask.EditMask = "f2"
        Me.txtDiscountPercent.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDiscountPercent.Size = New System.Drawing.Size(56, 20)
        Me.txtDiscountPercent.TabIndex = 51
        '
        'tbPoolSpaHeat
        '
        Me.tbPoolSpaHeat.Controls.Add(Me.GroupControl3)
        Me.tbPoolSpaHeat.Image = My.Resources.Resources.navPool16
        Me.tbPoolSpaHeat.Name = "tbPoolSpaHeat"
        Me.tbPoolSpaHeat.Size = New System.Drawing.Size(1315, 658)
        Me.tbPoolSpaHeat.Text = "Pool Heat"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.chkRatesIncludePoolHeat)
        Me.GroupControl3.Controls.Add(Me.LabelControl7)
        Me.GroupControl3.Controls.Add(Me.pnlPoolHeat)
        Me.GroupControl3.Location = New System.Drawing.Point(37, 22)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(384, 283)
        Me.GroupControl3.TabIndex = 104
        Me.GroupControl3.Text = "Pool Heating (this is owner income)"
        '
        'chkRatesIncludePoolHeat
        '
        Me.chkRatesIncludePoolHeat.EditValue = 0
        Me.chkRatesIncludePoolHeat.Location = New System.Drawing.Point(17, 51)
        Me.chkRatesIncludePoolHeat.Name = "chkRatesIncludePoolHeat"
        Me.chkRatesIncludePoolHeat.Properties.Caption = "Do the standard rates include pool heat by default?"
        Me.chkRatesIncludePoolHeat.Properties.ValueChecked = -1
        Me.chkRatesIncludePoolHeat.Properties.ValueUnchecked = 0
        Me.chkRatesIncludePoolHeat.Size = New System.Drawing.Size(302, 19)
        Me.chkRatesIncludePoolHeat.TabIndex = 37
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl7.Location = New System.Drawing.Point(22, 251)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(205, 13)
        Me.LabelControl7.TabIndex = 103
        Me.LabelControl7.Text = "Note: All prices entered must EXCLUDE tax"
        '
        'pnlPoolHeat
        '
        Me.pnlPoolHeat.Controls.Add(Me.txtMinPoolHeatDays)
        Me.pnlPoolHeat.Controls.Add(Me.chkPoolHeatWeekly)
        Me.pnlPoolHeat.Controls.Add(Me.Label10)
        Me.pnlPoolHeat.Controls.Add(Me.pnlWeeklyPoolHeat)
        Me.pnlPoolHeat.Controls.Add(Me.pnlDailyPoolHeat)
        Me.pnlPoolHeat.Location = New System.Drawing.Point(19, 86)
        Me.pnlPoolHeat.Name = "pnlPoolHeat"
        Me.pnlPoolHeat.Size = New System.Drawing.Size(347, 159)
        Me.pnlPoolHeat.TabIndex = 36
        '
        'txtMinPoolHeatDays
        '
        Me.txtMinPoolHeatDays.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtMinPoolHeatDays.Location = New System.Drawing.Point(257, 113)
        Me.txtMinPoolHeatDays.Name = "txtMinPoolHeatDays"
        Me.txtMinPoolHeatDays.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtMinPoolHeatDays.Properties.IsFloatValue = False
        Me.txtMinPoolHeatDays.Properties.Mask.EditMask = "N00"
        Me.txtMinPoolHeatDays.Properties.MaxValue = New Decimal(New Integer() {14, 0, 0, 0})
        Me.txtMinPoolHeatDays.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtMinPoolHeatDays.Size = New System.Drawing.Size(33, 20)
        Me.txtMinPoolHeatDays.TabIndex = 44
        '
        'chkPoolHeatWeekly
        '
        Me.chkPoolHeatWeekly.EditValue = 0
        Me.chkPoolHeatWeekly.Location = New System.Drawing.Point(14, 4)
        Me.chkPoolHeatWeekly.Name = "chkPoolHeatWeekly"
        Me.chkPoolHeatWeekly.Properties.Caption = "Is pool heat charged Weekly? (tick for Weekly, untick for Daily)"
        Me.chkPoolHeatWeekly.Properties.ValueChecked = -1
        Me.chkPoolHeatWeekly.Properties.ValueUnchecked = 0
        Me.chkPoolHeatWeekly.Size = New System.Drawing.Size(330, 19)
        Me.chkPoolHeatWeekly.TabIndex = 43
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 116)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(239, 13)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "Minimum number of days to charge for pool heat"
        '
        'pnlWeeklyPoolHeat
        '
        Me.pnlWeeklyPoolHeat.AutoSize = True
        Me.pnlWeeklyPoolHeat.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlWeeklyPoolHeat.Controls.Add(Me.Label14)
        Me.pnlWeeklyPoolHeat.Controls.Add(Me.txtWeeklyPoolHeatDollars)
        Me.pnlWeeklyPoolHeat.Controls.Add(Me.lblWeeklyPoolCurrency1)
        Me.pnlWeeklyPoolHeat.Enabled = False
        Me.pnlWeeklyPoolHeat.Location = New System.Drawing.Point(16, 69)
        Me.pnlWeeklyPoolHeat.Name = "pnlWeeklyPoolHeat"
        Me.pnlWeeklyPoolHeat.Size = New System.Drawing.Size(300, 32)
        Me.pnlWeeklyPoolHeat.TabIndex = 40
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(101, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(196, 13)
        Me.Label14.TabIndex = 50
        Me.Label14.Text = "per week for pool heat (daily = this / 7)"
        '
        'txtWeeklyPoolHeatDollars
        '
        Me.txtWeeklyPoolHeatDollars.Location = New System.Drawing.Point(54, 9)
        Me.txtWeeklyPoolHeatDollars.Name = "txtWeeklyPoolHeatDollars"
        Me.txtWeeklyPoolHeatDollars.Size = New System.Drawing.Size(41, 20)
        Me.txtWeeklyPoolHeatDollars.TabIndex = 48
        '
        'lblWeeklyPoolCurrency1
        '
        Me.lblWeeklyPoolCurrency1.AutoSize = True
        Me.lblWeeklyPoolCurrency1.Location = New System.Drawing.Point(3, 12)
        Me.lblWeeklyPoolCurrency1.Name = "lblWeeklyPoolCurrency1"
        Me.lblWeeklyPoolCurrency1.Size = New System.Drawing.Size(51, 13)
        Me.lblWeeklyPoolCurrency1.TabIndex = 46
        Me.lblWeeklyPoolCurrency1.Text = "Charge $"
        '
        'pnlDailyPoolHeat
        '
        Me.pnlDailyPoolHeat.AutoSize = True
        Me.pnlDailyPoolHeat.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlDailyPoolHeat.Controls.Add(Me.txtDailyPoolHeatDollars)
        Me.pnlDailyPoolHeat.Controls.Add(Me.Label11)
        Me.pnlDailyPoolHeat.Controls.Add(Me.lblDailyPoolCurrency1)
        Me.pnlDailyPoolHeat.Location = New System.Drawing.Point(16, 30)
        Me.pnlDailyPoolHeat.Name = "pnlDailyPoolHeat"
        Me.pnlDailyPoolHeat.Size = New System.Drawing.Size(306, 33)
        Me.pnlDailyPoolHeat.TabIndex = 39
        '
        'txtDailyPoolHeatDollars
        '
        Me.txtDailyPoolHeatDollars.Location = New System.Drawing.Point(54, 10)
        Me.txtDailyPoolHeatDollars.Name = "txtDailyPoolHeatDollars"
        Me.txtDailyPoolHeatDollars.Size = New System.Drawing.Size(41, 20)
        Me.txtDailyPoolHeatDollars.TabIndex = 46
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(101, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(202, 13)
        Me.Label11.TabIndex = 45
        Me.Label11.Text = "per day for pool heat (weekly = this * 7)"
        '
        'lblDailyPoolCurrency1
        '
        Me.lblDailyPoolCurrency1.AutoSize = True
        Me.lblDailyPoolCurrency1.Location = New System.Drawing.Point(4, 13)
        Me.lblDailyPoolCurrency1.Name = "lblDailyPoolCurrency1"
        Me.lblDailyPoolCurrency1.Size = New System.Drawing.Size(51, 13)
        Me.lblDailyPoolCurrency1.TabIndex = 41
        Me.lblDailyPoolCurrency1.Text = "Charge $"
        '
        'tabDownPayment
        '
        Me.tabDownPayment.Controls.Add(Me.grpDownPaymentCalcs)
        Me.tabDownPayment.Controls.Add(Me.GroupControl4)
        Me.tabDownPayment.Image = My.Resources.Resources.navCurrency1Template16
        Me.tabDownPayment.Name = "tabDownPayment"
        Me.tabDownPayment.Size = New System.Drawing.Size(1315, 658)
        Me.tabDownPayment.Text = "Down Payment / Balance"
        '
        'grpDownPaymentCalcs
        '
        Me.grpDownPaymentCalcs.Controls.Add(Me.ckDepositPercentToIncludeOptionalExtras)
        Me.grpDownPaymentCalcs.Controls.Add(Me.lblAmountTitle)
        Me.grpDownPaymentCalcs.Controls.Add(Me.radDownPaymentMethod)
        Me.grpDownPaymentCalcs.Controls.Add(Me.txtC1Amount)
        Me.grpDownPaymentCalcs.Controls.Add(Me.lblPercentageOrC1WeeklyAmount)
        Me.grpDownPaymentCalcs.Location = New System.Drawing.Point(21, 126)
        Me.grpDownPaymentCalcs.Name = "grpDownPaymentCalcs"
        Me.grpDownPaymentCalcs.Size = New System.Drawing.Size(576, 141)
        Me.grpDownPaymentCalcs.TabIndex = 104
        Me.grpDownPaymentCalcs.Text = "Down-payment Amount"
        '
        'ckDepositPercentToIncludeOptionalExtras
        '
        Me.ckDepositPercentToIncludeOptionalExtras.Location = New System.Drawing.Point(310, 109)
        Me.ckDepositPercentToIncludeOptionalExtras.Name = "ckDepositPercentToIncludeOptionalExtras"
        Me.ckDepositPercentToIncludeOptionalExtras.Properties.Caption = "Percent of Total to Include Optional Extras?"
        Me.ckDepositPercentToIncludeOptionalExtras.Size = New System.Drawing.Size(246, 19)
        Me.ckDepositPercentToIncludeOptionalExtras.TabIndex = 91
        '
        'lblAmountTitle
        '
        Me.lblAmountTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblAmountTitle.Location = New System.Drawing.Point(12, 27)
        Me.lblAmountTitle.Name = "lblAmountTitle"
        Me.lblAmountTitle.Size = New System.Drawing.Size(559, 22)
        Me.lblAmountTitle.TabIndex = 88
        Me.lblAmountTitle.Text = "Specify how the down-payment should be calculated for an online booking"
        '
        'radDownPaymentMethod
        '
        Me.radDownPaymentMethod.EditValue = -1
        Me.radDownPaymentMethod.Location = New System.Drawing.Point(15, 56)
        Me.radDownPaymentMethod.Name = "radDownPaymentMethod"
        Me.radDownPaymentMethod.Properties.Columns = 2
        Me.radDownPaymentMethod.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Fixed down-payment per booking"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Specific amount per week / part week booked"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Percentage of quoted price"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "First Night Rent")})
        Me.radDownPaymentMethod.Size = New System.Drawing.Size(541, 44)
        Me.radDownPaymentMethod.TabIndex = 87
        '
        'txtC1Amount
        '
        Me.txtC1Amount.Location = New System.Drawing.Point(210, 108)
        Me.txtC1Amount.Name = "txtC1Amount"
        Me.txtC1Amount.Size = New System.Drawing.Size(66, 20)
        Me.txtC1Amount.TabIndex = 89
        '
        'lblPercentageOrC1WeeklyAmount
        '
        Me.lblPercentageOrC1WeeklyAmount.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblPercentageOrC1WeeklyAmount.Location = New System.Drawing.Point(15, 111)
        Me.lblPercentageOrC1WeeklyAmount.Name = "lblPercentageOrC1WeeklyAmount"
        Me.lblPercentageOrC1WeeklyAmount.Size = New System.Drawing.Size(111, 13)
        Me.lblPercentageOrC1WeeklyAmount.TabIndex = 90
        Me.lblPercentageOrC1WeeklyAmount.Text = "Weekly / Percentage #"
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.Label5)
        Me.GroupControl4.Controls.Add(Me.txtBalanceDueWeeks)
        Me.GroupControl4.Location = New System.Drawing.Point(21, 27)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(576, 82)
        Me.GroupControl4.TabIndex = 102
        Me.GroupControl4.Text = "Balance Payment"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(46, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(352, 35)
        Me.Label5.TabIndex = 97
        Me.Label5.Text = "How many weeks prior to rental do you require the balance to be paid? (0=Full pay" & _
    "ment on booking)"
        '
        'txtBalanceDueWeeks
        '
        Me.txtBalanceDueWeeks.Location = New System.Drawing.Point(482, 40)
        Me.txtBalanceDueWeeks.Name = "txtBalanceDueWeeks"
        Me.txtBalanceDueWeeks.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBalanceDueWeeks.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBalanceDueWeeks.Size = New System.Drawing.Size(46, 20)
        Me.txtBalanceDueWeeks.TabIndex = 96
        '
        'tabOnlineBookings
        '
        Me.tabOnlineBookings.Controls.Add(Me.GroupControl1)
        Me.tabOnlineBookings.Controls.Add(Me.grpSettings)
        Me.tabOnlineBookings.Image = My.Resources.Resources.navQuote16
        Me.tabOnlineBookings.Name = "tabOnlineBookings"
        Me.tabOnlineBookings.Size = New System.Drawing.Size(1315, 658)
        Me.tabOnlineBookings.Text = "Allow Quotes / Online Bookings"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl118)
        Me.GroupControl1.Controls.Add(Me.OnlineBookerLBCMaxLength)
        Me.GroupControl1.Controls.Add(Me.ckOnlineBookerAllowGuestToSetLBC)
        Me.GroupControl1.Controls.Add(Me.txtEnforceGapDays)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.ckAllowOnlineBookings)
        Me.GroupControl1.Location = New System.Drawing.Point(19, 137)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(593, 248)
        Me.GroupControl1.TabIndex = 97
        Me.GroupControl1.Text = "Online Bookings"
        '
        'LabelControl118
        '
        Me.LabelControl118.Location = New System.Drawing.Point(38, 139)
        Me.LabelControl118.Name = "LabelControl118"
        Me.LabelControl118.Size = New System.Drawing.Size(407, 13)
        Me.LabelControl118.TabIndex = 78
        Me.LabelControl118.Text = "Number of digits a guest must specify for the lock box code (or they can leave bl" & _
    "ank)"
        '
        'OnlineBookerLBCMaxLength
        '
        Me.OnlineBookerLBCMaxLength.EditValue = 4
        Me.OnlineBookerLBCMaxLength.Enabled = False
        Me.OnlineBookerLBCMaxLength.Location = New System.Drawing.Point(38, 158)
        Me.OnlineBookerLBCMaxLength.Name = "OnlineBookerLBCMaxLength"
        Me.OnlineBookerLBCMaxLength.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.OnlineBookerLBCMaxLength.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TrackBarLabel43.Label = "1"
        TrackBarLabel43.Value = 1
        TrackBarLabel53.Label = "2"
        TrackBarLabel53.Value = 2
        TrackBarLabel44.Label = "3"
        TrackBarLabel44.Value = 3
        TrackBarLabel45.Label = "4"
        TrackBarLabel45.Value = 4
        TrackBarLabel46.Label = "5"
        TrackBarLabel46.Value = 5
        TrackBarLabel47.Label = "6"
        TrackBarLabel47.Value = 6
        TrackBarLabel48.Label = "7"
        TrackBarLabel48.Value = 7
        TrackBarLabel49.Label = "8"
        TrackBarLabel49.Value = 8
        TrackBarLabel410.Label = "9"
        TrackBarLabel410.Value = 9
        TrackBarLabel411.Label = "10"
        TrackBarLabel411.Value = 10
        Me.OnlineBookerLBCMaxLength.Properties.Labels.AddRange(New DevExpress.XtraEditors.Repository.TrackBarLabel() {TrackBarLabel43, TrackBarLabel53, TrackBarLabel44, TrackBarLabel45, TrackBarLabel46, TrackBarLabel47, TrackBarLabel48, TrackBarLabel49, TrackBarLabel410, TrackBarLabel411, TrackBarLabel43, TrackBarLabel53, TrackBarLabel44, TrackBarLabel45, TrackBarLabel46, TrackBarLabel47, TrackBarLabel48, TrackBarLabel49, TrackBarLabel410, TrackBarLabel411, TrackBarLabel43, TrackBarLabel53, TrackBarLabel44, TrackBarLabel45, TrackBarLabel46, TrackBarLabel47, TrackBarLabel48, TrackBarLabel49, TrackBarLabel410, TrackBarLabel411, TrackBarLabel43, TrackBarLabel53, TrackBarLabel44, TrackBarLabel45, TrackBarLabel46, TrackBarLabel47, TrackBarLabel48, TrackBarLabel49, TrackBarLabel410, TrackBarLabel411, TrackBarLabel43, TrackBarLabel53, TrackBarLabel44, TrackBarLabel45, TrackBarLabel46, TrackBarLabel47, TrackBarLabel48, TrackBarLabel49, TrackBarLabel410, TrackBarLabel411, TrackBarLabel43, TrackBarLabel53, TrackBarLabel44, TrackBarLabel45, TrackBarLabel46, TrackBarLabel47, TrackBarLabel48, TrackBarLabel49, TrackBarLabel410, TrackBarLabel411, TrackBarLabel43, TrackBarLabel53, TrackBarLabel44, TrackBarLabel45, TrackBarLabel46, TrackBarLabel47, TrackBarLabel48, TrackBarLabel49, TrackBarLabel410, TrackBarLabel411})
        Me.OnlineBookerLBCMaxLength.Properties.Minimum = 1
        Me.OnlineBookerLBCMaxLength.Properties.ShowLabels = True
        Me.OnlineBookerLBCMaxLength.Properties.ShowValueToolTip = True
        Me.OnlineBookerLBCMaxLength.Size = New System.Drawing.Size(534, 72)
        Me.OnlineBookerLBCMaxLength.TabIndex = 77
        Me.OnlineBookerLBCMaxLength.Value = 4
        '
        'ckOnlineBookerAllowGuestToSetLBC
        '
        Me.ckOnlineBookerAllowGuestToSetLBC.Location = New System.Drawing.Point(14, 114)
        Me.ckOnlineBookerAllowGuestToSetLBC.Name = "ckOnlineBookerAllowGuestToSetLBC"
        Me.ckOnlineBookerAllowGuestToSetLBC.Properties.Caption = "Allow guest to specify lock box code?"
        Me.ckOnlineBookerAllowGuestToSetLBC.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckOnlineBookerAllowGuestToSetLBC.Size = New System.Drawing.Size(262, 19)
        Me.ckOnlineBookerAllowGuestToSetLBC.TabIndex = 76
        '
        'txtEnforceGapDays
        '
        Me.txtEnforceGapDays.Location = New System.Drawing.Point(242, 66)
        Me.txtEnforceGapDays.Name = "txtEnforceGapDays"
        Me.txtEnforceGapDays.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEnforceGapDays.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtEnforceGapDays.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtEnforceGapDays.Properties.Mask.EditMask = "n0"
        Me.txtEnforceGapDays.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtEnforceGapDays.Size = New System.Drawing.Size(34, 20)
        Me.txtEnforceGapDays.TabIndex = 48
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(14, 69)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(188, 13)
        Me.LabelControl8.TabIndex = 47
        Me.LabelControl8.Text = "Days to enforce gap between bookings"
        '
        'ckAllowOnlineBookings
        '
        Me.ckAllowOnlineBookings.EditValue = -1
        Me.ckAllowOnlineBookings.Location = New System.Drawing.Point(14, 34)
        Me.ckAllowOnlineBookings.Name = "ckAllowOnlineBookings"
        Me.ckAllowOnlineBookings.Properties.Caption = "Allow Online Bookings?"
        Me.ckAllowOnlineBookings.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckAllowOnlineBookings.Properties.ValueChecked = -1
        Me.ckAllowOnlineBookings.Properties.ValueUnchecked = 0
        Me.ckAllowOnlineBookings.Size = New System.Drawing.Size(255, 19)
        Me.ckAllowOnlineBookings.TabIndex = 45
        '
        'grpSettings
        '
        Me.grpSettings.Controls.Add(Me.ckAllowQuoteWithinCylavio)
        Me.grpSettings.Controls.Add(Me.lblSelectTerms)
        Me.grpSettings.Controls.Add(Me.GridTermsList)
        Me.grpSettings.Location = New System.Drawing.Point(19, 18)
        Me.grpSettings.Name = "grpSettings"
        Me.grpSettings.Size = New System.Drawing.Size(594, 101)
        Me.grpSettings.TabIndex = 96
        Me.grpSettings.Text = "Settings and Terms"
        '
        'ckAllowQuoteWithinCylavio
        '
        Me.ckAllowQuoteWithinCylavio.Location = New System.Drawing.Point(14, 36)
        Me.ckAllowQuoteWithinCylavio.Name = "ckAllowQuoteWithinCylavio"
        Me.ckAllowQuoteWithinCylavio.Properties.Caption = "Allow quotes within Cylavio Property Manager"
        Me.ckAllowQuoteWithinCylavio.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckAllowQuoteWithinCylavio.Size = New System.Drawing.Size(255, 19)
        Me.ckAllowQuoteWithinCylavio.TabIndex = 48
        '
        'lblSelectTerms
        '
        Me.lblSelectTerms.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectTerms.Location = New System.Drawing.Point(14, 61)
        Me.lblSelectTerms.Name = "lblSelectTerms"
        Me.lblSelectTerms.Size = New System.Drawing.Size(255, 13)
        Me.lblSelectTerms.TabIndex = 47
        Me.lblSelectTerms.Text = "Select Terms and Conditions to apply to this property"
        '
        'GridTermsList
        '
        Me.GridTermsList.Location = New System.Drawing.Point(287, 58)
        Me.GridTermsList.Name = "GridTermsList"
        Me.GridTermsList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridTermsList.Properties.DataSource = Me.bsTerms2
        Me.GridTermsList.Properties.DisplayMember = "TermsName"
        Me.GridTermsList.Properties.ValueMember = "ID"
        Me.GridTermsList.Properties.View = Me.GridView13
        Me.GridTermsList.Size = New System.Drawing.Size(300, 20)
        Me.GridTermsList.TabIndex = 46
        '
        'GridView13
        '
        Me.GridView13.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13})
        Me.GridView13.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView13.Name = "GridView13"
        Me.GridView13.OptionsCustomization.AllowColumnMoving = False
        Me.GridView13.OptionsCustomization.AllowColumnResizing = False
        Me.GridView13.OptionsCustomization.AllowFilter = False
        Me.GridView13.OptionsCustomization.AllowGroup = False
        Me.GridView13.OptionsMenu.EnableColumnMenu = False
        Me.GridView13.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView13.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView13.OptionsView.EnableAppearanceOddRow = True
        Me.GridView13.OptionsView.ShowColumnHeaders = False
        Me.GridView13.OptionsView.ShowGroupPanel = False
        Me.GridView13.OptionsView.ShowIndicator = False
        Me.GridView13.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn13, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "GridColumn13"
        Me.GridColumn13.FieldName = "TermsName"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsColumn.ShowCaption = False
        Me.GridColumn13.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 0
        '
        'tabTermsAndConditions
        '
        Me.tabTermsAndConditions.Controls.Add(Me.NewHTMLEditor)
        Me.tabTermsAndConditions.Controls.Add(Me.GridTerms)
        Me.tabTermsAndConditions.Controls.Add(Me.PanelControl1)
        Me.tabTermsAndConditions.Image = CType(resources.GetObject("tabTermsAndConditions.Image"), System.Drawing.Image)
        Me.tabTermsAndConditions.Name = "tabTermsAndConditions"
        Me.tabTermsAndConditions.Size = New System.Drawing.Size(1315, 658)
        Me.tabTermsAndConditions.Text = "Terms and Conditions"
        '
        'NewHTMLEditor
        '
        Me.NewHTMLEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NewHTMLEditor.Location = New System.Drawing.Point(182, 0)
        Me.NewHTMLEditor.Name = "NewHTMLEditor"
        Me.NewHTMLEditor.Size = New System.Drawing.Size(1133, 601)
        Me.NewHTMLEditor.TabIndex = 7
        Me.NewHTMLEditor.WarnOnPaste = True
        '
        'GridTerms
        '
        Me.GridTerms.DataSource = Me.BSTerms
        Me.GridTerms.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridTerms.Location = New System.Drawing.Point(0, 0)
        Me.GridTerms.MainView = Me.GridViewTerms
        Me.GridTerms.Name = "GridTerms"
        Me.GridTerms.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.GridTerms.Size = New System.Drawing.Size(182, 601)
        Me.GridTerms.TabIndex = 4
        Me.GridTerms.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTerms})
        '
        'GridViewTerms
        '
        Me.GridViewTerms.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colName})
        Me.GridViewTerms.GridControl = Me.GridTerms
        Me.GridViewTerms.Name = "GridViewTerms"
        Me.GridViewTerms.OptionsCustomization.AllowFilter = False
        Me.GridViewTerms.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewTerms.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewTerms.OptionsView.ShowGroupPanel = False
        '
        'colName
        '
        Me.colName.Caption = "T&C's Name"
        Me.colName.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colName.FieldName = "TermsName"
        Me.colName.Name = "colName"
        Me.colName.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 0
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaxLength = 25
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnDelete)
        Me.PanelControl1.Controls.Add(Me.btnAdd)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 601)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1315, 57)
        Me.PanelControl1.TabIndex = 5
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(108, 25)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(99, 26)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "Delete"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(3, 25)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(99, 26)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = "Add"
        '
        'PanelQuoteSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabQuoteSettings)
        Me.Name = "PanelQuoteSettings"
        Me.Size = New System.Drawing.Size(1320, 687)
        CType(Me.tabQuoteSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabQuoteSettings.ResumeLayout(False)
        Me.tbCurrencyTax.ResumeLayout(False)
        CType(Me.grpTaxableSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTaxableSettings.ResumeLayout(False)
        Me.grpTaxableSettings.PerformLayout()
        CType(Me.ckChargeTax3OnPoolHeat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax2OnPoolHeat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax1OnPoolHeat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax3OnBookingFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax2OnBookingFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax1OnBookingFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax3OnCleanFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax2OnCleanFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax1OnCleanFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax3OnRental.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax2OnRental.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChargeTax1OnRental.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLocalTaxSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLocalTaxSettings.ResumeLayout(False)
        Me.grpLocalTaxSettings.PerformLayout()
        CType(Me.txtOtherTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxPercent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTouristTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTaxLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSTaxRates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalesTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCurrency.ResumeLayout(False)
        Me.grpCurrency.PerformLayout()
        CType(Me.gleBaseCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlCurrency1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCurrency1.ResumeLayout(False)
        Me.pnlCurrency1.PerformLayout()
        CType(Me.txtCurrency1Name.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrency1Symbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbShortStaysCleaning.ResumeLayout(False)
        Me.tbShortStaysCleaning.PerformLayout()
        CType(Me.grpCleaningFeeSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCleaningFeeSplit.ResumeLayout(False)
        Me.grpCleaningFeeSplit.PerformLayout()
        CType(Me.txtPercentOfCleanFeeToMConOwnerBooking.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercentOfCleanFeeToMConMCBooking.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSavedQuotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSavedQuotes.ResumeLayout(False)
        Me.grpSavedQuotes.PerformLayout()
        CType(Me.txtDaysQuotesValidFor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBookingFee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBookingFee.ResumeLayout(False)
        Me.grpBookingFee.PerformLayout()
        CType(Me.ckChargeBookingFeeOnlyWhenCC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingFeeAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radChargeBookingFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.txtMinimumNightsStay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        Me.GroupControl8.PerformLayout()
        CType(Me.txtLongStayDailyRateFactor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShortStayDailyRateFactor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShortStayDailyRateThreshold.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        CType(Me.chkChargeCleaningFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlCleaning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCleaning.ResumeLayout(False)
        Me.pnlCleaning.PerformLayout()
        CType(Me.txtCleaningFeeDollars.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShortStayCleanThreshold.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.txtDiscountIfOverDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiscountPercent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPoolSpaHeat.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.chkRatesIncludePoolHeat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPoolHeat.ResumeLayout(False)
        Me.pnlPoolHeat.PerformLayout()
        CType(Me.txtMinPoolHeatDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPoolHeatWeekly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWeeklyPoolHeat.ResumeLayout(False)
        Me.pnlWeeklyPoolHeat.PerformLayout()
        CType(Me.txtWeeklyPoolHeatDollars.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDailyPoolHeat.ResumeLayout(False)
        Me.pnlDailyPoolHeat.PerformLayout()
        CType(Me.txtDailyPoolHeatDollars.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDownPayment.ResumeLayout(False)
        CType(Me.grpDownPaymentCalcs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDownPaymentCalcs.ResumeLayout(False)
        Me.grpDownPaymentCalcs.PerformLayout()
        CType(Me.ckDepositPercentToIncludeOptionalExtras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDownPaymentMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtC1Amount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.txtBalanceDueWeeks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOnlineBookings.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.OnlineBookerLBCMaxLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OnlineBookerLBCMaxLength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckOnlineBookerAllowGuestToSetLBC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnforceGapDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAllowOnlineBookings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSettings.ResumeLayout(False)
        Me.grpSettings.PerformLayout()
        CType(Me.ckAllowQuoteWithinCylavio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTermsList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsTerms2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTermsAndConditions.ResumeLayout(False)
        CType(Me.GridTerms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSTerms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewTerms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.bsQuoteSettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsOnlineBookingSettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSGlobalQuoteSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
