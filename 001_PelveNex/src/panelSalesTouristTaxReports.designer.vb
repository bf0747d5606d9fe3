Partial Class panelSalesTouristTaxReports
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panelSalesTouristTaxReports))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlBottomToolBar = New DevExpress.XtraEditors.PanelControl()
        Me.tbToolbar = New DevExpress.XtraTab.XtraTabControl()
        Me.tbGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.grpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.ckViewMCOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.ckPaidByTO = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbDateRange = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.tbOwnerAccount = New DevExpress.XtraTab.XtraTabPage()
        Me.lblCurrentGuest = New DevExpress.XtraEditors.LabelControl()
        Me.btnAddAllToEscrow = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnAddToEscrow = New DevExpress.XtraEditors.SimpleButton()
        Me.GridTaxReports = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colProperty = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colTaxReportDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.DateFrom = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.DateTo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.Days = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSupersiteAgent = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colReferrer = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BaseRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.SalesTax = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.TouristTax = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOtherTax = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.TotalCharge = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.TaxEnteredIntoEscrow = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.SalesTaxRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.TouristTaxRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.OtherTaxRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.TotalTaxRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BSTaxReports = New System.Windows.Forms.BindingSource(Me.components)
        Me.tabTax = New DevExpress.XtraTab.XtraTabControl()
        Me.tbOverview = New DevExpress.XtraTab.XtraTabPage()
        Me.tbTouristTax = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlScheduleA = New DevExpress.XtraGrid.GridControl()
        Me.BSScheduleA = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewScheduleA = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colLocation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPropertyAddress1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOwnerName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOwnerNights = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCNights = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOwnerAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.btnPrintScheduleA = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTotalTaxDue = New DevExpress.XtraEditors.TextEdit()
        Me.txtCollectionAllowance = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.gleTaxRegion = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ckScheduleAMCOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.btnRefreshScheduleA = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbScheduleAYear = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbScheduleAMonth = New DevExpress.XtraScheduler.UI.MonthEdit()
        Me.tbSalesTax = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlSalesTax = New DevExpress.XtraGrid.GridControl()
        Me.BSSalesTax = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewSalesTax = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.btnPrintSalesTax = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTotalSalesTaxDue = New DevExpress.XtraEditors.TextEdit()
        Me.txtSalesTaxCollectionAllowance = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.gleSalesTaxRegion = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ckSalesTaxMCOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.btnRefreshSalesTax = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSalesTaxYear = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSalesTaxMonth = New DevExpress.XtraScheduler.UI.MonthEdit()
        Me.tbOtherTax = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlOtherTax = New DevExpress.XtraGrid.GridControl()
        Me.BSOtherTax = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewOtherTax = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.btnPrintOtherTax = New DevExpress.XtraEditors.SimpleButton()
        Me.txtOtherTaxDue = New DevExpress.XtraEditors.TextEdit()
        Me.txtOtherTaxCollectionAllowance = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.gleOtherTaxRegion = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ckOtherTaxMCOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.btnRefreshOtherTax = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbOtherTaxYear = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbOtherTaxMonth = New DevExpress.XtraScheduler.UI.MonthEdit()
        Me.tbTaxSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.txtTax3Name = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTax2Name = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTax1Name = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.tb1099sAnd1042s = New DevExpress.XtraTab.XtraTabPage()
        Me.Tab1099sand1042s = New DevExpress.XtraTab.XtraTabControl()
        Me.tb1099Settings = New DevExpress.XtraTab.XtraTabPage()
        Me.GridOwners = New DevExpress.XtraGrid.GridControl()
        Me.BSOwners = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewOwners = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt70 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleCountryCodes = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt30 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.radTINType1042 = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.radMCEIN1042Type = New DevExpress.XtraEditors.RadioGroup()
        Me.txtMCEIN1042 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.tb1099Reports = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1099Report = New DevExpress.XtraGrid.GridControl()
        Me.GridView1099Report = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPropertyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddress1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddress2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colState = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colZipCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTINType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colITIN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTINType1042 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCountryCode1042 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFormType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRentalIncome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOverrideAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtNumeric = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.lbl1099AmountSelected = New DevExpress.XtraEditors.LabelControl()
        Me.lbl1099RowsSelected = New DevExpress.XtraEditors.LabelControl()
        Me.lbl1 = New DevExpress.XtraEditors.LabelControl()
        Me.llb0 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.cmb1042Copy = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ckShowPrint = New DevExpress.XtraEditors.CheckEdit()
        Me.radPrintCopy = New DevExpress.XtraEditors.RadioGroup()
        Me.btnPrint1099 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.radViewType = New DevExpress.XtraEditors.RadioGroup()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.cmb1099Year = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnLoad1099Reports = New DevExpress.XtraEditors.SimpleButton()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BSProperties = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSUser = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.pnlBottomToolBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottomToolBar.SuspendLayout()
        CType(Me.tbToolbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbToolbar.SuspendLayout()
        Me.tbGeneral.SuspendLayout()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilter.SuspendLayout()
        CType(Me.ckViewMCOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPaidByTO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDateRange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbOwnerAccount.SuspendLayout()
        CType(Me.GridTaxReports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSTaxReports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabTax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTax.SuspendLayout()
        Me.tbOverview.SuspendLayout()
        Me.tbTouristTax.SuspendLayout()
        CType(Me.GridControlScheduleA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSScheduleA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewScheduleA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtTotalTaxDue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectionAllowance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleTaxRegion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckScheduleAMCOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbScheduleAYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbScheduleAMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSalesTax.SuspendLayout()
        CType(Me.GridControlSalesTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSSalesTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSalesTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtTotalSalesTaxDue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalesTaxCollectionAllowance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleSalesTaxRegion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSalesTaxMCOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSalesTaxYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSalesTaxMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbOtherTax.SuspendLayout()
        CType(Me.GridControlOtherTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSOtherTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOtherTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtOtherTaxDue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOtherTaxCollectionAllowance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleOtherTaxRegion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckOtherTaxMCOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOtherTaxYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOtherTaxMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbTaxSettings.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.txtTax3Name.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTax2Name.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTax1Name.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb1099sAnd1042s.SuspendLayout()
        CType(Me.Tab1099sand1042s, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab1099sand1042s.SuspendLayout()
        Me.tb1099Settings.SuspendLayout()
        CType(Me.GridOwners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSOwners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOwners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleCountryCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radTINType1042, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.radMCEIN1042Type.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMCEIN1042.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb1099Reports.SuspendLayout()
        CType(Me.GridControl1099Report, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1099Report, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.cmb1042Copy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowPrint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radPrintCopy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.radViewType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.cmb1099Year.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.pnlBottomToolBar)
        Me.LayoutControl1.Controls.Add(Me.GridTaxReports)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1068, 689)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'pnlBottomToolBar
        '
        Me.pnlBottomToolBar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBottomToolBar.Controls.Add(Me.tbToolbar)
        Me.pnlBottomToolBar.Location = New System.Drawing.Point(4, 556)
        Me.pnlBottomToolBar.Name = "pnlBottomToolBar"
        Me.pnlBottomToolBar.Size = New System.Drawing.Size(1060, 129)
        Me.pnlBottomToolBar.TabIndex = 5
        '
        'tbToolbar
        '
        Me.tbToolbar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbToolbar.Location = New System.Drawing.Point(0, 0)
        Me.tbToolbar.Name = "tbToolbar"
        Me.tbToolbar.SelectedTabPage = Me.tbGeneral
        Me.tbToolbar.Size = New System.Drawing.Size(1060, 129)
        Me.tbToolbar.TabIndex = 5
        Me.tbToolbar.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbGeneral, Me.tbOwnerAccount})
        '
        'tbGeneral
        '
        Me.tbGeneral.Controls.Add(Me.grpFilter)
        Me.tbGeneral.Controls.Add(Me.btnPrint)
        Me.tbGeneral.Name = "tbGeneral"
        Me.tbGeneral.Size = New System.Drawing.Size(1055, 103)
        Me.tbGeneral.Text = "General"
        '
        'grpFilter
        '
        Me.grpFilter.Controls.Add(Me.ckViewMCOnly)
        Me.grpFilter.Controls.Add(Me.ckPaidByTO)
        Me.grpFilter.Controls.Add(Me.cmbDateRange)
        Me.grpFilter.Controls.Add(Me.LabelControl2)
        Me.grpFilter.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpFilter.Location = New System.Drawing.Point(0, 0)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(371, 103)
        Me.grpFilter.TabIndex = 2
        Me.grpFilter.Text = "Filter"
        '
        'ckViewMCOnly
        '
        Me.ckViewMCOnly.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "TaxViewMCOnly", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckViewMCOnly.Location = New System.Drawing.Point(13, 74)
        Me.ckViewMCOnly.Name = "ckViewMCOnly"
        Me.ckViewMCOnly.Properties.Caption = "Show MC bookings only"
        Me.ckViewMCOnly.Size = New System.Drawing.Size(180, 19)
        Me.ckViewMCOnly.TabIndex = 3
        '
        'ckPaidByTO
        '
        Me.ckPaidByTO.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "TaxViewOnlyWherePaidByTO", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckPaidByTO.Location = New System.Drawing.Point(13, 49)
        Me.ckPaidByTO.Name = "ckPaidByTO"
        Me.ckPaidByTO.Properties.Caption = "Show only bookings where payment received from Tour Operator"
        Me.ckPaidByTO.Size = New System.Drawing.Size(341, 19)
        Me.ckPaidByTO.TabIndex = 2
        '
        'cmbDateRange
        '
        Me.cmbDateRange.EditValue = "Previous Month"
        Me.cmbDateRange.Location = New System.Drawing.Point(90, 25)
        Me.cmbDateRange.Name = "cmbDateRange"
        Me.cmbDateRange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDateRange.Properties.Items.AddRange(New Object() {"Previous Month", "Current Month", "Last 3 Months"})
        Me.cmbDateRange.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDateRange.Size = New System.Drawing.Size(138, 20)
        Me.cmbDateRange.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(15, 28)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Date Range"
        '
        'btnPrint
        '
        Me.btnPrint.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrint.Location = New System.Drawing.Point(406, 28)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(65, 38)
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "Print"
        '
        'tbOwnerAccount
        '
        Me.tbOwnerAccount.Controls.Add(Me.lblCurrentGuest)
        Me.tbOwnerAccount.Controls.Add(Me.btnAddAllToEscrow)
        Me.tbOwnerAccount.Controls.Add(Me.LabelControl1)
        Me.tbOwnerAccount.Controls.Add(Me.btnAddToEscrow)
        Me.tbOwnerAccount.Name = "tbOwnerAccount"
        Me.tbOwnerAccount.Size = New System.Drawing.Size(1054, 103)
        Me.tbOwnerAccount.Text = "Owner Account Processing"
        '
        'lblCurrentGuest
        '
        Me.lblCurrentGuest.Location = New System.Drawing.Point(108, 20)
        Me.lblCurrentGuest.Name = "lblCurrentGuest"
        Me.lblCurrentGuest.Size = New System.Drawing.Size(4, 13)
        Me.lblCurrentGuest.TabIndex = 1
        Me.lblCurrentGuest.Text = "-"
        '
        'btnAddAllToEscrow
        '
        Me.btnAddAllToEscrow.Image = My.Resources.Resources.navCCApproved20
        Me.btnAddAllToEscrow.Location = New System.Drawing.Point(267, 46)
        Me.btnAddAllToEscrow.Name = "btnAddAllToEscrow"
        Me.btnAddAllToEscrow.Size = New System.Drawing.Size(162, 26)
        Me.btnAddAllToEscrow.TabIndex = 3
        Me.btnAddAllToEscrow.Text = "Add ALL to Account"
        Me.btnAddAllToEscrow.ToolTip = "This will add the tax details for ALL the listed bookings in to the property owne" & _
    "r account. Only do this if you have reviewed each booking detail to ensure accur" & _
    "acy of information. "
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 20)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Selected Guest:"
        '
        'btnAddToEscrow
        '
        Me.btnAddToEscrow.Image = My.Resources.Resources.navCCRefunded20
        Me.btnAddToEscrow.Location = New System.Drawing.Point(267, 14)
        Me.btnAddToEscrow.Name = "btnAddToEscrow"
        Me.btnAddToEscrow.Size = New System.Drawing.Size(162, 26)
        Me.btnAddToEscrow.TabIndex = 2
        Me.btnAddToEscrow.Text = "Add SELECTED to Account"
        '
        'GridTaxReports
        '
        Me.GridTaxReports.Location = New System.Drawing.Point(4, 4)
        Me.GridTaxReports.MainView = Me.BandedGridView1
        Me.GridTaxReports.Name = "GridTaxReports"
        Me.GridTaxReports.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridTaxReports.Size = New System.Drawing.Size(1060, 548)
        Me.GridTaxReports.TabIndex = 4
        Me.GridTaxReports.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand2})
        Me.BandedGridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn5, Me.BandedGridColumn4, Me.colProperty, Me.DateFrom, Me.DateTo, Me.Days, Me.colName, Me.BaseRate, Me.SalesTax, Me.TouristTax, Me.colOtherTax, Me.TotalCharge, Me.TaxEnteredIntoEscrow, Me.SalesTaxRate, Me.TouristTaxRate, Me.OtherTaxRate, Me.TotalTaxRate, Me.BandedGridColumn1, Me.BandedGridColumn2, Me.BandedGridColumn3, Me.colTaxReportDate, Me.colSupersiteAgent, Me.colReferrer})
        Me.BandedGridView1.GridControl = Me.GridTaxReports
        Me.BandedGridView1.GroupCount = 1
        Me.BandedGridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Days", Me.Days, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BaseRate", Me.BaseRate, "{0:#.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SalesTax", Me.SalesTax, "{0:#.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TouristTax", Me.TouristTax, "{0:#.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalCharge", Me.TotalCharge, "{0:#.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "MCPropertyName", Me.colProperty, "{0} Bookings")})
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.BandedGridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.BandedGridView1.OptionsBehavior.Editable = False
        Me.BandedGridView1.OptionsLayout.Columns.StoreAllOptions = True
        Me.BandedGridView1.OptionsLayout.StoreAllOptions = True
        Me.BandedGridView1.OptionsLayout.StoreVisualOptions = False
        Me.BandedGridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.BandedGridView1.OptionsView.EnableAppearanceOddRow = True
        Me.BandedGridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.BandedGridColumn4, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "Booking Details"
        Me.GridBand1.Columns.Add(Me.BandedGridColumn4)
        Me.GridBand1.Columns.Add(Me.colProperty)
        Me.GridBand1.Columns.Add(Me.colTaxReportDate)
        Me.GridBand1.Columns.Add(Me.DateFrom)
        Me.GridBand1.Columns.Add(Me.DateTo)
        Me.GridBand1.Columns.Add(Me.Days)
        Me.GridBand1.Columns.Add(Me.colName)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn1)
        Me.GridBand1.Columns.Add(Me.colSupersiteAgent)
        Me.GridBand1.Columns.Add(Me.colReferrer)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 496
        '
        'BandedGridColumn4
        '
        Me.BandedGridColumn4.Caption = "Location"
        Me.BandedGridColumn4.FieldName = "Location"
        Me.BandedGridColumn4.Name = "BandedGridColumn4"
        Me.BandedGridColumn4.Width = 92
        '
        'colProperty
        '
        Me.colProperty.Caption = "Property"
        Me.colProperty.FieldName = "MCPropertyName"
        Me.colProperty.Name = "colProperty"
        Me.colProperty.OptionsColumn.AllowFocus = False
        Me.colProperty.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.colProperty.Visible = True
        Me.colProperty.Width = 71
        '
        'colTaxReportDate
        '
        Me.colTaxReportDate.Caption = "Tax Date"
        Me.colTaxReportDate.DisplayFormat.FormatString = "d"
        Me.colTaxReportDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTaxReportDate.FieldName = "TaxReportDate"
        Me.colTaxReportDate.Name = "colTaxReportDate"
        Me.colTaxReportDate.OptionsColumn.AllowEdit = False
        Me.colTaxReportDate.Visible = True
        Me.colTaxReportDate.Width = 63
        '
        'DateFrom
        '
        Me.DateFrom.Caption = "Arrive"
        Me.DateFrom.FieldName = "DateFrom"
        Me.DateFrom.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth
        Me.DateFrom.Name = "DateFrom"
        Me.DateFrom.OptionsColumn.AllowFocus = False
        Me.DateFrom.Visible = True
        Me.DateFrom.Width = 71
        '
        'DateTo
        '
        Me.DateTo.Caption = "Depart"
        Me.DateTo.FieldName = "DateTo"
        Me.DateTo.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth
        Me.DateTo.Name = "DateTo"
        Me.DateTo.OptionsColumn.AllowFocus = False
        Me.DateTo.Visible = True
        Me.DateTo.Width = 71
        '
        'Days
        '
        Me.Days.AppearanceCell.Options.UseTextOptions = True
        Me.Days.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Days.AppearanceHeader.Options.UseTextOptions = True
        Me.Days.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Days.Caption = "Nights"
        Me.Days.FieldName = "Days"
        Me.Days.Name = "Days"
        Me.Days.OptionsColumn.AllowFocus = False
        Me.Days.Visible = True
        Me.Days.Width = 71
        '
        'colName
        '
        Me.colName.Caption = "Guest"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.OptionsColumn.AllowFocus = False
        Me.colName.Visible = True
        Me.colName.Width = 74
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.Caption = "Category"
        Me.BandedGridColumn1.FieldName = "Code"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.OptionsColumn.FixedWidth = True
        Me.BandedGridColumn1.Visible = True
        '
        'colSupersiteAgent
        '
        Me.colSupersiteAgent.Caption = "Supersite Agent"
        Me.colSupersiteAgent.FieldName = "SupersiteAgent"
        Me.colSupersiteAgent.Name = "colSupersiteAgent"
        Me.colSupersiteAgent.OptionsColumn.AllowEdit = False
        Me.colSupersiteAgent.Width = 78
        '
        'colReferrer
        '
        Me.colReferrer.Caption = "Referrer"
        Me.colReferrer.FieldName = "Referrer"
        Me.colReferrer.Name = "colReferrer"
        Me.colReferrer.OptionsColumn.AllowEdit = False
        Me.colReferrer.Width = 100
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "Payment Details"
        Me.GridBand2.Columns.Add(Me.BaseRate)
        Me.GridBand2.Columns.Add(Me.SalesTax)
        Me.GridBand2.Columns.Add(Me.TouristTax)
        Me.GridBand2.Columns.Add(Me.colOtherTax)
        Me.GridBand2.Columns.Add(Me.TotalCharge)
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 1
        Me.GridBand2.Width = 367
        '
        'BaseRate
        '
        Me.BaseRate.AppearanceHeader.Options.UseTextOptions = True
        Me.BaseRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BaseRate.Caption = "Base"
        Me.BaseRate.DisplayFormat.FormatString = "0.00"
        Me.BaseRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BaseRate.FieldName = "BaseRate"
        Me.BaseRate.Name = "BaseRate"
        Me.BaseRate.OptionsColumn.AllowFocus = False
        Me.BaseRate.Visible = True
        Me.BaseRate.Width = 73
        '
        'SalesTax
        '
        Me.SalesTax.AppearanceHeader.Options.UseTextOptions = True
        Me.SalesTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SalesTax.Caption = "Sales Tax"
        Me.SalesTax.DisplayFormat.FormatString = "0.00"
        Me.SalesTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SalesTax.FieldName = "SalesTax"
        Me.SalesTax.Name = "SalesTax"
        Me.SalesTax.OptionsColumn.AllowFocus = False
        Me.SalesTax.Visible = True
        Me.SalesTax.Width = 73
        '
        'TouristTax
        '
        Me.TouristTax.AppearanceHeader.Options.UseTextOptions = True
        Me.TouristTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TouristTax.Caption = "Tourist Tax"
        Me.TouristTax.DisplayFormat.FormatString = "0.00"
        Me.TouristTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TouristTax.FieldName = "TouristTax"
        Me.TouristTax.Name = "TouristTax"
        Me.TouristTax.OptionsColumn.AllowFocus = False
        Me.TouristTax.Visible = True
        Me.TouristTax.Width = 73
        '
        'colOtherTax
        '
        Me.colOtherTax.AppearanceCell.Options.UseTextOptions = True
        Me.colOtherTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colOtherTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colOtherTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colOtherTax.Caption = "Other Tax"
        Me.colOtherTax.DisplayFormat.FormatString = "0.00"
        Me.colOtherTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOtherTax.FieldName = "OtherTax"
        Me.colOtherTax.Name = "colOtherTax"
        Me.colOtherTax.Visible = True
        '
        'TotalCharge
        '
        Me.TotalCharge.AppearanceHeader.Options.UseTextOptions = True
        Me.TotalCharge.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalCharge.Caption = "Total"
        Me.TotalCharge.DisplayFormat.FormatString = "0.00"
        Me.TotalCharge.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalCharge.FieldName = "TotalCharge"
        Me.TotalCharge.Name = "TotalCharge"
        Me.TotalCharge.OptionsColumn.AllowFocus = False
        Me.TotalCharge.Visible = True
        Me.TotalCharge.Width = 73
        '
        'BandedGridColumn5
        '
        Me.BandedGridColumn5.Caption = "Row ID"
        Me.BandedGridColumn5.FieldName = "ID"
        Me.BandedGridColumn5.Name = "BandedGridColumn5"
        '
        'TaxEnteredIntoEscrow
        '
        Me.TaxEnteredIntoEscrow.AppearanceCell.Options.UseTextOptions = True
        Me.TaxEnteredIntoEscrow.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TaxEnteredIntoEscrow.AppearanceHeader.Options.UseTextOptions = True
        Me.TaxEnteredIntoEscrow.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TaxEnteredIntoEscrow.Caption = "Sent to Owner Account?"
        Me.TaxEnteredIntoEscrow.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.TaxEnteredIntoEscrow.FieldName = "TaxEnteredIntoEscrow"
        Me.TaxEnteredIntoEscrow.Name = "TaxEnteredIntoEscrow"
        Me.TaxEnteredIntoEscrow.OptionsColumn.AllowFocus = False
        Me.TaxEnteredIntoEscrow.ToolTip = "If you have already entered the tax in to the owner account then this will be tic" & _
    "ked"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'SalesTaxRate
        '
        Me.SalesTaxRate.AppearanceCell.Options.UseTextOptions = True
        Me.SalesTaxRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SalesTaxRate.AppearanceHeader.Options.UseTextOptions = True
        Me.SalesTaxRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SalesTaxRate.Caption = "Sales Tax %"
        Me.SalesTaxRate.FieldName = "SalesTaxRate"
        Me.SalesTaxRate.Name = "SalesTaxRate"
        Me.SalesTaxRate.OptionsColumn.AllowFocus = False
        '
        'TouristTaxRate
        '
        Me.TouristTaxRate.AppearanceCell.Options.UseTextOptions = True
        Me.TouristTaxRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TouristTaxRate.AppearanceHeader.Options.UseTextOptions = True
        Me.TouristTaxRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TouristTaxRate.Caption = "Tourist Tax %"
        Me.TouristTaxRate.FieldName = "TouristTaxRate"
        Me.TouristTaxRate.Name = "TouristTaxRate"
        Me.TouristTaxRate.OptionsColumn.AllowFocus = False
        '
        'OtherTaxRate
        '
        Me.OtherTaxRate.Caption = "Other Tax %"
        Me.OtherTaxRate.FieldName = "OtherTaxRate"
        Me.OtherTaxRate.Name = "OtherTaxRate"
        '
        'TotalTaxRate
        '
        Me.TotalTaxRate.AppearanceCell.Options.UseTextOptions = True
        Me.TotalTaxRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TotalTaxRate.AppearanceHeader.Options.UseTextOptions = True
        Me.TotalTaxRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TotalTaxRate.Caption = "Total Tax %"
        Me.TotalTaxRate.FieldName = "TotalTaxRate"
        Me.TotalTaxRate.Name = "TotalTaxRate"
        Me.TotalTaxRate.OptionsColumn.AllowFocus = False
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.Caption = "Color"
        Me.BandedGridColumn2.FieldName = "Color"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.OptionsColumn.ShowInCustomizationForm = False
        '
        'BandedGridColumn3
        '
        Me.BandedGridColumn3.Caption = "TextColor"
        Me.BandedGridColumn3.FieldName = "TextColor"
        Me.BandedGridColumn3.Name = "BandedGridColumn3"
        Me.BandedGridColumn3.OptionsColumn.ShowInCustomizationForm = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1068, 689)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridTaxReports
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1064, 552)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.pnlBottomToolBar
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 552)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 133)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(104, 133)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1064, 133)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'tabTax
        '
        Me.tabTax.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tabTax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabTax.Location = New System.Drawing.Point(0, 0)
        Me.tabTax.Name = "tabTax"
        Me.tabTax.SelectedTabPage = Me.tbOverview
        Me.tabTax.Size = New System.Drawing.Size(1073, 718)
        Me.tabTax.TabIndex = 1
        Me.tabTax.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbOverview, Me.tbTouristTax, Me.tbSalesTax, Me.tbOtherTax, Me.tbTaxSettings, Me.tb1099sAnd1042s})
        '
        'tbOverview
        '
        Me.tbOverview.Controls.Add(Me.LayoutControl1)
        Me.tbOverview.Image = CType(resources.GetObject("tbOverview.Image"), System.Drawing.Image)
        Me.tbOverview.Name = "tbOverview"
        Me.tbOverview.Size = New System.Drawing.Size(1068, 689)
        Me.tbOverview.Text = "Overview"
        '
        'tbTouristTax
        '
        Me.tbTouristTax.Controls.Add(Me.GridControlScheduleA)
        Me.tbTouristTax.Controls.Add(Me.GroupControl2)
        Me.tbTouristTax.Image = CType(resources.GetObject("tbTouristTax.Image"), System.Drawing.Image)
        Me.tbTouristTax.Name = "tbTouristTax"
        Me.tbTouristTax.Size = New System.Drawing.Size(1068, 689)
        Me.tbTouristTax.Text = "Tourist Tax (Schedule A)"
        '
        'GridControlScheduleA
        '
        Me.GridControlScheduleA.DataSource = Me.BSScheduleA
        Me.GridControlScheduleA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlScheduleA.Location = New System.Drawing.Point(0, 0)
        Me.GridControlScheduleA.MainView = Me.GridViewScheduleA
        Me.GridControlScheduleA.Name = "GridControlScheduleA"
        Me.GridControlScheduleA.Size = New System.Drawing.Size(1068, 575)
        Me.GridControlScheduleA.TabIndex = 1
        Me.GridControlScheduleA.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewScheduleA})
        '
        'GridViewScheduleA
        '
        Me.GridViewScheduleA.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewScheduleA.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridViewScheduleA.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewScheduleA.ColumnPanelRowHeight = 2
        Me.GridViewScheduleA.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colLocation, Me.colPropertyAddress1, Me.colOwnerName, Me.GridColumn2, Me.GridColumn1, Me.colOwnerNights, Me.colMCNights, Me.colOwnerAmount, Me.colMCAmount, Me.colTotalAmount, Me.colTax})
        Me.GridViewScheduleA.FixedLineWidth = 1
        Me.GridViewScheduleA.GridControl = Me.GridControlScheduleA
        Me.GridViewScheduleA.GroupCount = 1
        Me.GridViewScheduleA.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MCNights", Me.colMCNights, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OwnerNights", Me.colOwnerNights, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OwnerAmount", Me.colOwnerAmount, "0.00"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MCAmount", Me.colMCAmount, "0.00"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalBaseRate", Me.colTotalAmount, "0.00"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalTouristTax", Me.colTax, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "PropertyAddress1", Me.colPropertyAddress1, "Count: {0,-1}")})
        Me.GridViewScheduleA.Name = "GridViewScheduleA"
        Me.GridViewScheduleA.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewScheduleA.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewScheduleA.OptionsBehavior.Editable = False
        Me.GridViewScheduleA.OptionsCustomization.AllowGroup = False
        Me.GridViewScheduleA.OptionsView.ColumnAutoWidth = False
        Me.GridViewScheduleA.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridViewScheduleA.OptionsView.ShowFooter = True
        Me.GridViewScheduleA.OptionsView.ShowGroupPanel = False
        Me.GridViewScheduleA.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colLocation, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colLocation
        '
        Me.colLocation.Caption = "Tax Region"
        Me.colLocation.FieldName = "Location"
        Me.colLocation.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colLocation.Name = "colLocation"
        Me.colLocation.Width = 89
        '
        'colPropertyAddress1
        '
        Me.colPropertyAddress1.Caption = "Address"
        Me.colPropertyAddress1.FieldName = "PropertyAddress1"
        Me.colPropertyAddress1.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colPropertyAddress1.Name = "colPropertyAddress1"
        Me.colPropertyAddress1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "PropertyAddress1", "{0} Properties")})
        Me.colPropertyAddress1.Visible = True
        Me.colPropertyAddress1.VisibleIndex = 0
        Me.colPropertyAddress1.Width = 140
        '
        'colOwnerName
        '
        Me.colOwnerName.Caption = "Rental paid To"
        Me.colOwnerName.FieldName = "OwnerName"
        Me.colOwnerName.Name = "colOwnerName"
        Me.colOwnerName.Visible = True
        Me.colOwnerName.VisibleIndex = 1
        Me.colOwnerName.Width = 139
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Tax A/C #"
        Me.GridColumn2.CustomizationCaption = "Tourist Tax Account #"
        Me.GridColumn2.FieldName = "TouristTaxAccount"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 119
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "A/F/E"
        Me.GridColumn1.FieldName = "AEF"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 3
        '
        'colOwnerNights
        '
        Me.colOwnerNights.AppearanceCell.Options.UseTextOptions = True
        Me.colOwnerNights.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colOwnerNights.AppearanceHeader.Options.UseTextOptions = True
        Me.colOwnerNights.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colOwnerNights.Caption = "Nights Rented Owner"
        Me.colOwnerNights.FieldName = "OwnerNights"
        Me.colOwnerNights.Name = "colOwnerNights"
        Me.colOwnerNights.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colOwnerNights.Visible = True
        Me.colOwnerNights.VisibleIndex = 4
        Me.colOwnerNights.Width = 138
        '
        'colMCNights
        '
        Me.colMCNights.AppearanceCell.Options.UseTextOptions = True
        Me.colMCNights.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMCNights.AppearanceHeader.Options.UseTextOptions = True
        Me.colMCNights.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMCNights.Caption = "Nights Rented PM"
        Me.colMCNights.FieldName = "MCNights"
        Me.colMCNights.Name = "colMCNights"
        Me.colMCNights.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colMCNights.Visible = True
        Me.colMCNights.VisibleIndex = 5
        Me.colMCNights.Width = 118
        '
        'colOwnerAmount
        '
        Me.colOwnerAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.colOwnerAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colOwnerAmount.Caption = "Gross Rental Owner"
        Me.colOwnerAmount.DisplayFormat.FormatString = "0.00"
        Me.colOwnerAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOwnerAmount.FieldName = "OwnerAmount"
        Me.colOwnerAmount.Name = "colOwnerAmount"
        Me.colOwnerAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colOwnerAmount.Visible = True
        Me.colOwnerAmount.VisibleIndex = 6
        Me.colOwnerAmount.Width = 131
        '
        'colMCAmount
        '
        Me.colMCAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.colMCAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMCAmount.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colMCAmount.Caption = "Gross Rental Property Manager"
        Me.colMCAmount.DisplayFormat.FormatString = "0.00"
        Me.colMCAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMCAmount.FieldName = "MCAmount"
        Me.colMCAmount.Name = "colMCAmount"
        Me.colMCAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colMCAmount.Visible = True
        Me.colMCAmount.VisibleIndex = 7
        Me.colMCAmount.Width = 201
        '
        'colTotalAmount
        '
        Me.colTotalAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.colTotalAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTotalAmount.Caption = "Gross Rental Total"
        Me.colTotalAmount.DisplayFormat.FormatString = "0.00"
        Me.colTotalAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalAmount.FieldName = "TotalBaseRate"
        Me.colTotalAmount.Name = "colTotalAmount"
        Me.colTotalAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalBaseRate", "{0:0.00}")})
        Me.colTotalAmount.Visible = True
        Me.colTotalAmount.VisibleIndex = 8
        Me.colTotalAmount.Width = 154
        '
        'colTax
        '
        Me.colTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTax.Caption = "Tax Collected"
        Me.colTax.DisplayFormat.FormatString = "0.00"
        Me.colTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTax.FieldName = "TotalTouristTax"
        Me.colTax.Name = "colTax"
        Me.colTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalTouristTax", "{0:0.00}")})
        Me.colTax.Visible = True
        Me.colTax.VisibleIndex = 9
        Me.colTax.Width = 115
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.btnPrintScheduleA)
        Me.GroupControl2.Controls.Add(Me.txtTotalTaxDue)
        Me.GroupControl2.Controls.Add(Me.txtCollectionAllowance)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.gleTaxRegion)
        Me.GroupControl2.Controls.Add(Me.ckScheduleAMCOnly)
        Me.GroupControl2.Controls.Add(Me.btnRefreshScheduleA)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.cmbScheduleAYear)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.cmbScheduleAMonth)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl2.Location = New System.Drawing.Point(0, 575)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1068, 114)
        Me.GroupControl2.TabIndex = 0
        '
        'btnPrintScheduleA
        '
        Me.btnPrintScheduleA.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintScheduleA.Location = New System.Drawing.Point(655, 78)
        Me.btnPrintScheduleA.Name = "btnPrintScheduleA"
        Me.btnPrintScheduleA.Size = New System.Drawing.Size(65, 29)
        Me.btnPrintScheduleA.TabIndex = 12
        Me.btnPrintScheduleA.Text = "Print"
        '
        'txtTotalTaxDue
        '
        Me.txtTotalTaxDue.Location = New System.Drawing.Point(636, 52)
        Me.txtTotalTaxDue.Name = "txtTotalTaxDue"
        Me.txtTotalTaxDue.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalTaxDue.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTotalTaxDue.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtTotalTaxDue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalTaxDue.Properties.ReadOnly = True
        Me.txtTotalTaxDue.Size = New System.Drawing.Size(84, 20)
        Me.txtTotalTaxDue.TabIndex = 11
        '
        'txtCollectionAllowance
        '
        Me.txtCollectionAllowance.Location = New System.Drawing.Point(636, 26)
        Me.txtCollectionAllowance.Name = "txtCollectionAllowance"
        Me.txtCollectionAllowance.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCollectionAllowance.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCollectionAllowance.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtCollectionAllowance.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCollectionAllowance.Properties.ReadOnly = True
        Me.txtCollectionAllowance.Size = New System.Drawing.Size(84, 20)
        Me.txtCollectionAllowance.TabIndex = 10
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(517, 55)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl7.TabIndex = 9
        Me.LabelControl7.Text = "Total Tax Due"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(517, 29)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "Collection Allowance"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(237, 29)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl5.TabIndex = 7
        Me.LabelControl5.Text = "Region"
        '
        'gleTaxRegion
        '
        Me.gleTaxRegion.EditValue = 0
        Me.gleTaxRegion.Location = New System.Drawing.Point(237, 48)
        Me.gleTaxRegion.Name = "gleTaxRegion"
        Me.gleTaxRegion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleTaxRegion.Properties.DisplayMember = "Location"
        Me.gleTaxRegion.Properties.NullText = "Select tax region"
        Me.gleTaxRegion.Properties.PopupFormSize = New System.Drawing.Size(0, 100)
        Me.gleTaxRegion.Properties.ValueMember = "ID"
        Me.gleTaxRegion.Properties.View = Me.GridLookUpEdit1View
        Me.gleTaxRegion.Size = New System.Drawing.Size(164, 20)
        Me.gleTaxRegion.TabIndex = 6
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn4, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Location"
        Me.GridColumn4.FieldName = "Location"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        '
        'ckScheduleAMCOnly
        '
        Me.ckScheduleAMCOnly.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "TaxViewMCOnly", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckScheduleAMCOnly.Location = New System.Drawing.Point(8, 78)
        Me.ckScheduleAMCOnly.Name = "ckScheduleAMCOnly"
        Me.ckScheduleAMCOnly.Properties.Caption = "Show MC Bookings Only"
        Me.ckScheduleAMCOnly.Size = New System.Drawing.Size(154, 19)
        Me.ckScheduleAMCOnly.TabIndex = 5
        '
        'btnRefreshScheduleA
        '
        Me.btnRefreshScheduleA.Location = New System.Drawing.Point(424, 47)
        Me.btnRefreshScheduleA.Name = "btnRefreshScheduleA"
        Me.btnRefreshScheduleA.Size = New System.Drawing.Size(50, 21)
        Me.btnRefreshScheduleA.TabIndex = 4
        Me.btnRefreshScheduleA.Text = "Refresh"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(109, 29)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Year"
        '
        'cmbScheduleAYear
        '
        Me.cmbScheduleAYear.EditValue = 2010
        Me.cmbScheduleAYear.Location = New System.Drawing.Point(109, 48)
        Me.cmbScheduleAYear.Name = "cmbScheduleAYear"
        Me.cmbScheduleAYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbScheduleAYear.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbScheduleAYear.Size = New System.Drawing.Size(110, 20)
        Me.cmbScheduleAYear.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 29)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Month"
        '
        'cmbScheduleAMonth
        '
        Me.cmbScheduleAMonth.Location = New System.Drawing.Point(5, 48)
        Me.cmbScheduleAMonth.Name = "cmbScheduleAMonth"
        Me.cmbScheduleAMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbScheduleAMonth.Properties.DropDownRows = 12
        Me.cmbScheduleAMonth.Size = New System.Drawing.Size(95, 20)
        Me.cmbScheduleAMonth.TabIndex = 0
        '
        'tbSalesTax
        '
        Me.tbSalesTax.Controls.Add(Me.GridControlSalesTax)
        Me.tbSalesTax.Controls.Add(Me.GroupControl3)
        Me.tbSalesTax.Image = CType(resources.GetObject("tbSalesTax.Image"), System.Drawing.Image)
        Me.tbSalesTax.Name = "tbSalesTax"
        Me.tbSalesTax.Size = New System.Drawing.Size(1068, 689)
        Me.tbSalesTax.Text = "Sales Tax"
        '
        'GridControlSalesTax
        '
        Me.GridControlSalesTax.DataSource = Me.BSSalesTax
        Me.GridControlSalesTax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlSalesTax.Location = New System.Drawing.Point(0, 0)
        Me.GridControlSalesTax.MainView = Me.GridViewSalesTax
        Me.GridControlSalesTax.Name = "GridControlSalesTax"
        Me.GridControlSalesTax.Size = New System.Drawing.Size(1068, 575)
        Me.GridControlSalesTax.TabIndex = 2
        Me.GridControlSalesTax.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSalesTax})
        '
        'GridViewSalesTax
        '
        Me.GridViewSalesTax.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewSalesTax.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridViewSalesTax.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewSalesTax.ColumnPanelRowHeight = 2
        Me.GridViewSalesTax.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15})
        Me.GridViewSalesTax.FixedLineWidth = 1
        Me.GridViewSalesTax.GridControl = Me.GridControlSalesTax
        Me.GridViewSalesTax.GroupCount = 1
        Me.GridViewSalesTax.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MCNights", Me.GridColumn11, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OwnerNights", Me.GridColumn10, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OwnerAmount", Me.GridColumn12, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MCAmount", Me.GridColumn13, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalBaseRate", Me.GridColumn14, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalTouristTax", Me.GridColumn15, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "PropertyAddress1", Me.GridColumn6, "Count: {0,-1}")})
        Me.GridViewSalesTax.Name = "GridViewSalesTax"
        Me.GridViewSalesTax.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewSalesTax.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewSalesTax.OptionsBehavior.Editable = False
        Me.GridViewSalesTax.OptionsCustomization.AllowGroup = False
        Me.GridViewSalesTax.OptionsView.ColumnAutoWidth = False
        Me.GridViewSalesTax.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridViewSalesTax.OptionsView.ShowFooter = True
        Me.GridViewSalesTax.OptionsView.ShowGroupPanel = False
        Me.GridViewSalesTax.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn5, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Tax Region"
        Me.GridColumn5.FieldName = "Location"
        Me.GridColumn5.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Width = 89
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Address"
        Me.GridColumn6.FieldName = "PropertyAddress1"
        Me.GridColumn6.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "PropertyAddress1", "{0} Properties")})
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        Me.GridColumn6.Width = 140
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Rental paid To"
        Me.GridColumn7.FieldName = "OwnerName"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        Me.GridColumn7.Width = 139
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn10.Caption = "Nights Rented Owner"
        Me.GridColumn10.FieldName = "OwnerNights"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 2
        Me.GridColumn10.Width = 138
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn11.Caption = "Nights Rented PM"
        Me.GridColumn11.FieldName = "MCNights"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 3
        Me.GridColumn11.Width = 118
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn12.Caption = "Gross Rental Owner"
        Me.GridColumn12.DisplayFormat.FormatString = "0.00"
        Me.GridColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn12.FieldName = "OwnerAmount"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 4
        Me.GridColumn12.Width = 131
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn13.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn13.Caption = "Gross Rental Property Manager"
        Me.GridColumn13.DisplayFormat.FormatString = "0.00"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn13.FieldName = "MCAmount"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 5
        Me.GridColumn13.Width = 201
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn14.Caption = "Gross Rental Total"
        Me.GridColumn14.DisplayFormat.FormatString = "0.00"
        Me.GridColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn14.FieldName = "TotalBaseRate"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 6
        Me.GridColumn14.Width = 154
        '
        'GridColumn15
        '
        Me.GridColumn15.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn15.Caption = "Tax Collected"
        Me.GridColumn15.DisplayFormat.FormatString = "0.00"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn15.FieldName = "TotalTouristTax"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalTouristTax", "{0:0.00}")})
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 7
        Me.GridColumn15.Width = 115
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.btnPrintSalesTax)
        Me.GroupControl3.Controls.Add(Me.txtTotalSalesTaxDue)
        Me.GroupControl3.Controls.Add(Me.txtSalesTaxCollectionAllowance)
        Me.GroupControl3.Controls.Add(Me.LabelControl8)
        Me.GroupControl3.Controls.Add(Me.LabelControl9)
        Me.GroupControl3.Controls.Add(Me.LabelControl10)
        Me.GroupControl3.Controls.Add(Me.gleSalesTaxRegion)
        Me.GroupControl3.Controls.Add(Me.ckSalesTaxMCOnly)
        Me.GroupControl3.Controls.Add(Me.btnRefreshSalesTax)
        Me.GroupControl3.Controls.Add(Me.LabelControl11)
        Me.GroupControl3.Controls.Add(Me.cmbSalesTaxYear)
        Me.GroupControl3.Controls.Add(Me.LabelControl12)
        Me.GroupControl3.Controls.Add(Me.cmbSalesTaxMonth)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl3.Location = New System.Drawing.Point(0, 575)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(1068, 114)
        Me.GroupControl3.TabIndex = 3
        '
        'btnPrintSalesTax
        '
        Me.btnPrintSalesTax.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintSalesTax.Location = New System.Drawing.Point(655, 78)
        Me.btnPrintSalesTax.Name = "btnPrintSalesTax"
        Me.btnPrintSalesTax.Size = New System.Drawing.Size(65, 29)
        Me.btnPrintSalesTax.TabIndex = 12
        Me.btnPrintSalesTax.Text = "Print"
        '
        'txtTotalSalesTaxDue
        '
        Me.txtTotalSalesTaxDue.Location = New System.Drawing.Point(636, 52)
        Me.txtTotalSalesTaxDue.Name = "txtTotalSalesTaxDue"
        Me.txtTotalSalesTaxDue.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalSalesTaxDue.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTotalSalesTaxDue.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtTotalSalesTaxDue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalSalesTaxDue.Properties.ReadOnly = True
        Me.txtTotalSalesTaxDue.Size = New System.Drawing.Size(84, 20)
        Me.txtTotalSalesTaxDue.TabIndex = 11
        '
        'txtSalesTaxCollectionAllowance
        '
        Me.txtSalesTaxCollectionAllowance.Location = New System.Drawing.Point(636, 26)
        Me.txtSalesTaxCollectionAllowance.Name = "txtSalesTaxCollectionAllowance"
        Me.txtSalesTaxCollectionAllowance.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSalesTaxCollectionAllowance.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSalesTaxCollectionAllowance.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtSalesTaxCollectionAllowance.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSalesTaxCollectionAllowance.Properties.ReadOnly = True
        Me.txtSalesTaxCollectionAllowance.Size = New System.Drawing.Size(84, 20)
        Me.txtSalesTaxCollectionAllowance.TabIndex = 10
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(517, 55)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl8.TabIndex = 9
        Me.LabelControl8.Text = "Total Tax Due"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(517, 29)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl9.TabIndex = 8
        Me.LabelControl9.Text = "Collection Allowance"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(237, 29)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl10.TabIndex = 7
        Me.LabelControl10.Text = "Region"
        '
        'gleSalesTaxRegion
        '
        Me.gleSalesTaxRegion.EditValue = 0
        Me.gleSalesTaxRegion.Location = New System.Drawing.Point(237, 48)
        Me.gleSalesTaxRegion.Name = "gleSalesTaxRegion"
        Me.gleSalesTaxRegion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleSalesTaxRegion.Properties.DisplayMember = "Location"
        Me.gleSalesTaxRegion.Properties.NullText = "Select tax region"
        Me.gleSalesTaxRegion.Properties.PopupFormSize = New System.Drawing.Size(0, 100)
        Me.gleSalesTaxRegion.Properties.ValueMember = "ID"
        Me.gleSalesTaxRegion.Properties.View = Me.GridView2
        Me.gleSalesTaxRegion.Size = New System.Drawing.Size(164, 20)
        Me.gleSalesTaxRegion.TabIndex = 6
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn16})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowColumnHeaders = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn16, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Location"
        Me.GridColumn16.FieldName = "Location"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 0
        '
        'ckSalesTaxMCOnly
        '
        Me.ckSalesTaxMCOnly.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "TaxViewMCOnly", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckSalesTaxMCOnly.Location = New System.Drawing.Point(8, 78)
        Me.ckSalesTaxMCOnly.Name = "ckSalesTaxMCOnly"
        Me.ckSalesTaxMCOnly.Properties.Caption = "Show MC Bookings Only"
        Me.ckSalesTaxMCOnly.Size = New System.Drawing.Size(154, 19)
        Me.ckSalesTaxMCOnly.TabIndex = 5
        '
        'btnRefreshSalesTax
        '
        Me.btnRefreshSalesTax.Location = New System.Drawing.Point(424, 47)
        Me.btnRefreshSalesTax.Name = "btnRefreshSalesTax"
        Me.btnRefreshSalesTax.Size = New System.Drawing.Size(50, 21)
        Me.btnRefreshSalesTax.TabIndex = 4
        Me.btnRefreshSalesTax.Text = "Refresh"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(109, 29)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl11.TabIndex = 3
        Me.LabelControl11.Text = "Year"
        '
        'cmbSalesTaxYear
        '
        Me.cmbSalesTaxYear.EditValue = 2010
        Me.cmbSalesTaxYear.Location = New System.Drawing.Point(109, 48)
        Me.cmbSalesTaxYear.Name = "cmbSalesTaxYear"
        Me.cmbSalesTaxYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSalesTaxYear.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSalesTaxYear.Size = New System.Drawing.Size(110, 20)
        Me.cmbSalesTaxYear.TabIndex = 2
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(5, 29)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl12.TabIndex = 1
        Me.LabelControl12.Text = "Month"
        '
        'cmbSalesTaxMonth
        '
        Me.cmbSalesTaxMonth.Location = New System.Drawing.Point(5, 48)
        Me.cmbSalesTaxMonth.Name = "cmbSalesTaxMonth"
        Me.cmbSalesTaxMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSalesTaxMonth.Properties.DropDownRows = 12
        Me.cmbSalesTaxMonth.Size = New System.Drawing.Size(95, 20)
        Me.cmbSalesTaxMonth.TabIndex = 0
        '
        'tbOtherTax
        '
        Me.tbOtherTax.Controls.Add(Me.GridControlOtherTax)
        Me.tbOtherTax.Controls.Add(Me.GroupControl4)
        Me.tbOtherTax.Image = CType(resources.GetObject("tbOtherTax.Image"), System.Drawing.Image)
        Me.tbOtherTax.Name = "tbOtherTax"
        Me.tbOtherTax.Size = New System.Drawing.Size(1068, 689)
        Me.tbOtherTax.Text = "Other Tax"
        '
        'GridControlOtherTax
        '
        Me.GridControlOtherTax.DataSource = Me.BSOtherTax
        Me.GridControlOtherTax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlOtherTax.Location = New System.Drawing.Point(0, 0)
        Me.GridControlOtherTax.MainView = Me.GridViewOtherTax
        Me.GridControlOtherTax.Name = "GridControlOtherTax"
        Me.GridControlOtherTax.Size = New System.Drawing.Size(1068, 575)
        Me.GridControlOtherTax.TabIndex = 4
        Me.GridControlOtherTax.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOtherTax})
        '
        'GridViewOtherTax
        '
        Me.GridViewOtherTax.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewOtherTax.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridViewOtherTax.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewOtherTax.ColumnPanelRowHeight = 2
        Me.GridViewOtherTax.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8, Me.GridColumn9, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23})
        Me.GridViewOtherTax.FixedLineWidth = 1
        Me.GridViewOtherTax.GridControl = Me.GridControlOtherTax
        Me.GridViewOtherTax.GroupCount = 1
        Me.GridViewOtherTax.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MCNights", Me.GridColumn19, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OwnerNights", Me.GridColumn18, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OwnerAmount", Me.GridColumn20, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MCAmount", Me.GridColumn21, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalBaseRate", Me.GridColumn22, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalTouristTax", Me.GridColumn23, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "PropertyAddress1", Me.GridColumn9, "Count: {0,-1}")})
        Me.GridViewOtherTax.Name = "GridViewOtherTax"
        Me.GridViewOtherTax.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewOtherTax.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewOtherTax.OptionsBehavior.Editable = False
        Me.GridViewOtherTax.OptionsCustomization.AllowGroup = False
        Me.GridViewOtherTax.OptionsView.ColumnAutoWidth = False
        Me.GridViewOtherTax.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridViewOtherTax.OptionsView.ShowFooter = True
        Me.GridViewOtherTax.OptionsView.ShowGroupPanel = False
        Me.GridViewOtherTax.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn8, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Tax Region"
        Me.GridColumn8.FieldName = "Location"
        Me.GridColumn8.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Width = 89
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Address"
        Me.GridColumn9.FieldName = "PropertyAddress1"
        Me.GridColumn9.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "PropertyAddress1", "{0} Properties")})
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 0
        Me.GridColumn9.Width = 140
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Rental paid To"
        Me.GridColumn17.FieldName = "OwnerName"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 1
        Me.GridColumn17.Width = 139
        '
        'GridColumn18
        '
        Me.GridColumn18.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn18.Caption = "Nights Rented Owner"
        Me.GridColumn18.FieldName = "OwnerNights"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 2
        Me.GridColumn18.Width = 138
        '
        'GridColumn19
        '
        Me.GridColumn19.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn19.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn19.Caption = "Nights Rented PM"
        Me.GridColumn19.FieldName = "MCNights"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 3
        Me.GridColumn19.Width = 118
        '
        'GridColumn20
        '
        Me.GridColumn20.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn20.Caption = "Gross Rental Owner"
        Me.GridColumn20.DisplayFormat.FormatString = "0.00"
        Me.GridColumn20.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn20.FieldName = "OwnerAmount"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 4
        Me.GridColumn20.Width = 131
        '
        'GridColumn21
        '
        Me.GridColumn21.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn21.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn21.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn21.Caption = "Gross Rental Property Manager"
        Me.GridColumn21.DisplayFormat.FormatString = "0.00"
        Me.GridColumn21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn21.FieldName = "MCAmount"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 5
        Me.GridColumn21.Width = 201
        '
        'GridColumn22
        '
        Me.GridColumn22.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn22.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn22.Caption = "Gross Rental Total"
        Me.GridColumn22.DisplayFormat.FormatString = "0.00"
        Me.GridColumn22.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn22.FieldName = "TotalBaseRate"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 6
        Me.GridColumn22.Width = 154
        '
        'GridColumn23
        '
        Me.GridColumn23.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn23.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn23.Caption = "Tax Collected"
        Me.GridColumn23.DisplayFormat.FormatString = "0.00"
        Me.GridColumn23.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn23.FieldName = "TotalTouristTax"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalTouristTax", "{0:0.00}")})
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 7
        Me.GridColumn23.Width = 115
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.btnPrintOtherTax)
        Me.GroupControl4.Controls.Add(Me.txtOtherTaxDue)
        Me.GroupControl4.Controls.Add(Me.txtOtherTaxCollectionAllowance)
        Me.GroupControl4.Controls.Add(Me.LabelControl13)
        Me.GroupControl4.Controls.Add(Me.LabelControl14)
        Me.GroupControl4.Controls.Add(Me.LabelControl15)
        Me.GroupControl4.Controls.Add(Me.gleOtherTaxRegion)
        Me.GroupControl4.Controls.Add(Me.ckOtherTaxMCOnly)
        Me.GroupControl4.Controls.Add(Me.btnRefreshOtherTax)
        Me.GroupControl4.Controls.Add(Me.LabelControl16)
        Me.GroupControl4.Controls.Add(Me.cmbOtherTaxYear)
        Me.GroupControl4.Controls.Add(Me.LabelControl17)
        Me.GroupControl4.Controls.Add(Me.cmbOtherTaxMonth)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl4.Location = New System.Drawing.Point(0, 575)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(1068, 114)
        Me.GroupControl4.TabIndex = 5
        '
        'btnPrintOtherTax
        '
        Me.btnPrintOtherTax.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintOtherTax.Location = New System.Drawing.Point(655, 78)
        Me.btnPrintOtherTax.Name = "btnPrintOtherTax"
        Me.btnPrintOtherTax.Size = New System.Drawing.Size(65, 29)
        Me.btnPrintOtherTax.TabIndex = 12
        Me.btnPrintOtherTax.Text = "Print"
        '
        'txtOtherTaxDue
        '
        Me.txtOtherTaxDue.Location = New System.Drawing.Point(636, 52)
        Me.txtOtherTaxDue.Name = "txtOtherTaxDue"
        Me.txtOtherTaxDue.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOtherTaxDue.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtOtherTaxDue.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtOtherTaxDue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtOtherTaxDue.Properties.ReadOnly = True
        Me.txtOtherTaxDue.Size = New System.Drawing.Size(84, 20)
        Me.txtOtherTaxDue.TabIndex = 11
        '
        'txtOtherTaxCollectionAllowance
        '
        Me.txtOtherTaxCollectionAllowance.Location = New System.Drawing.Point(636, 26)
        Me.txtOtherTaxCollectionAllowance.Name = "txtOtherTaxCollectionAllowance"
        Me.txtOtherTaxCollectionAllowance.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOtherTaxCollectionAllowance.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtOtherTaxCollectionAllowance.Properties.DisplayFormat.FormatString = "0.00"
        Me.txtOtherTaxCollectionAllowance.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtOtherTaxCollectionAllowance.Properties.ReadOnly = True
        Me.txtOtherTaxCollectionAllowance.Size = New System.Drawing.Size(84, 20)
        Me.txtOtherTaxCollectionAllowance.TabIndex = 10
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(517, 55)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl13.TabIndex = 9
        Me.LabelControl13.Text = "Total Tax Due"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(517, 29)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl14.TabIndex = 8
        Me.LabelControl14.Text = "Collection Allowance"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(237, 29)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl15.TabIndex = 7
        Me.LabelControl15.Text = "Region"
        '
        'gleOtherTaxRegion
        '
        Me.gleOtherTaxRegion.EditValue = 0
        Me.gleOtherTaxRegion.Location = New System.Drawing.Point(237, 48)
        Me.gleOtherTaxRegion.Name = "gleOtherTaxRegion"
        Me.gleOtherTaxRegion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleOtherTaxRegion.Properties.DisplayMember = "Location"
        Me.gleOtherTaxRegion.Properties.NullText = "Select tax region"
        Me.gleOtherTaxRegion.Properties.PopupFormSize = New System.Drawing.Size(0, 100)
        Me.gleOtherTaxRegion.Properties.ValueMember = "ID"
        Me.gleOtherTaxRegion.Properties.View = Me.GridView3
        Me.gleOtherTaxRegion.Size = New System.Drawing.Size(164, 20)
        Me.gleOtherTaxRegion.TabIndex = 6
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn24})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowColumnHeaders = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn24, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Location"
        Me.GridColumn24.FieldName = "Location"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 0
        '
        'ckOtherTaxMCOnly
        '
        Me.ckOtherTaxMCOnly.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "TaxViewMCOnly", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckOtherTaxMCOnly.Location = New System.Drawing.Point(8, 78)
        Me.ckOtherTaxMCOnly.Name = "ckOtherTaxMCOnly"
        Me.ckOtherTaxMCOnly.Properties.Caption = "Show MC Bookings Only"
        Me.ckOtherTaxMCOnly.Size = New System.Drawing.Size(154, 19)
        Me.ckOtherTaxMCOnly.TabIndex = 5
        '
        'btnRefreshOtherTax
        '
        Me.btnRefreshOtherTax.Location = New System.Drawing.Point(424, 47)
        Me.btnRefreshOtherTax.Name = "btnRefreshOtherTax"
        Me.btnRefreshOtherTax.Size = New System.Drawing.Size(50, 21)
        Me.btnRefreshOtherTax.TabIndex = 4
        Me.btnRefreshOtherTax.Text = "Refresh"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(109, 29)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl16.TabIndex = 3
        Me.LabelControl16.Text = "Year"
        '
        'cmbOtherTaxYear
        '
        Me.cmbOtherTaxYear.EditValue = 2010
        Me.cmbOtherTaxYear.Location = New System.Drawing.Point(109, 48)
        Me.cmbOtherTaxYear.Name = "cmbOtherTaxYear"
        Me.cmbOtherTaxYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOtherTaxYear.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOtherTaxYear.Size = New System.Drawing.Size(110, 20)
        Me.cmbOtherTaxYear.TabIndex = 2
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(5, 29)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl17.TabIndex = 1
        Me.LabelControl17.Text = "Month"
        '
        'cmbOtherTaxMonth
        '
        Me.cmbOtherTaxMonth.Location = New System.Drawing.Point(5, 48)
        Me.cmbOtherTaxMonth.Name = "cmbOtherTaxMonth"
        Me.cmbOtherTaxMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOtherTaxMonth.Properties.DropDownRows = 12
        Me.cmbOtherTaxMonth.Size = New System.Drawing.Size(95, 20)
        Me.cmbOtherTaxMonth.TabIndex = 0
        '
        'tbTaxSettings
        '
        Me.tbTaxSettings.Controls.Add(Me.GroupControl5)
        Me.tbTaxSettings.Image = CType(resources.GetObject("tbTaxSettings.Image"), System.Drawing.Image)
        Me.tbTaxSettings.Name = "tbTaxSettings"
        Me.tbTaxSettings.Size = New System.Drawing.Size(1068, 689)
        Me.tbTaxSettings.Text = "Settings"
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.txtTax3Name)
        Me.GroupControl5.Controls.Add(Me.LabelControl20)
        Me.GroupControl5.Controls.Add(Me.txtTax2Name)
        Me.GroupControl5.Controls.Add(Me.LabelControl19)
        Me.GroupControl5.Controls.Add(Me.txtTax1Name)
        Me.GroupControl5.Controls.Add(Me.LabelControl18)
        Me.GroupControl5.Location = New System.Drawing.Point(152, 93)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(243, 160)
        Me.GroupControl5.TabIndex = 0
        Me.GroupControl5.Text = "Tax labels"
        '
        'txtTax3Name
        '
        Me.txtTax3Name.Location = New System.Drawing.Point(77, 103)
        Me.txtTax3Name.Name = "txtTax3Name"
        Me.txtTax3Name.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTax3Name.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTax3Name.Properties.MaxLength = 25
        Me.txtTax3Name.Size = New System.Drawing.Size(133, 20)
        Me.txtTax3Name.TabIndex = 2
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(16, 106)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl20.TabIndex = 4
        Me.LabelControl20.Text = "Tax 3"
        '
        'txtTax2Name
        '
        Me.txtTax2Name.Location = New System.Drawing.Point(77, 77)
        Me.txtTax2Name.Name = "txtTax2Name"
        Me.txtTax2Name.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTax2Name.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTax2Name.Properties.MaxLength = 25
        Me.txtTax2Name.Size = New System.Drawing.Size(133, 20)
        Me.txtTax2Name.TabIndex = 1
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(16, 80)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl19.TabIndex = 2
        Me.LabelControl19.Text = "Tax 2"
        '
        'txtTax1Name
        '
        Me.txtTax1Name.Location = New System.Drawing.Point(77, 51)
        Me.txtTax1Name.Name = "txtTax1Name"
        Me.txtTax1Name.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTax1Name.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTax1Name.Properties.MaxLength = 25
        Me.txtTax1Name.Size = New System.Drawing.Size(133, 20)
        Me.txtTax1Name.TabIndex = 0
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(16, 54)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl18.TabIndex = 0
        Me.LabelControl18.Text = "Tax 1"
        '
        'tb1099sAnd1042s
        '
        Me.tb1099sAnd1042s.Controls.Add(Me.Tab1099sand1042s)
        Me.tb1099sAnd1042s.Image = CType(resources.GetObject("tb1099sAnd1042s.Image"), System.Drawing.Image)
        Me.tb1099sAnd1042s.Name = "tb1099sAnd1042s"
        Me.tb1099sAnd1042s.Size = New System.Drawing.Size(1068, 689)
        Me.tb1099sAnd1042s.Text = "1099s and 1042s"
        '
        'Tab1099sand1042s
        '
        Me.Tab1099sand1042s.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab1099sand1042s.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Horizontal
        Me.Tab1099sand1042s.Location = New System.Drawing.Point(0, 0)
        Me.Tab1099sand1042s.Name = "Tab1099sand1042s"
        Me.Tab1099sand1042s.SelectedTabPage = Me.tb1099Settings
        Me.Tab1099sand1042s.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.Tab1099sand1042s.Size = New System.Drawing.Size(1068, 689)
        Me.Tab1099sand1042s.TabIndex = 1
        Me.Tab1099sand1042s.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tb1099Settings, Me.tb1099Reports})
        '
        'tb1099Settings
        '
        Me.tb1099Settings.Controls.Add(Me.GridOwners)
        Me.tb1099Settings.Controls.Add(Me.PanelControl6)
        Me.tb1099Settings.Image = CType(resources.GetObject("tb1099Settings.Image"), System.Drawing.Image)
        Me.tb1099Settings.Name = "tb1099Settings"
        Me.tb1099Settings.Size = New System.Drawing.Size(1063, 660)
        Me.tb1099Settings.Text = "Settings"
        '
        'GridOwners
        '
        Me.GridOwners.DataSource = Me.BSOwners
        Me.GridOwners.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOwners.Location = New System.Drawing.Point(0, 37)
        Me.GridOwners.MainView = Me.GridViewOwners
        Me.GridOwners.Name = "GridOwners"
        Me.GridOwners.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gleCountryCodes, Me.radTINType1042, Me.txt70, Me.txt30, Me.txt50})
        Me.GridOwners.Size = New System.Drawing.Size(1063, 623)
        Me.GridOwners.TabIndex = 0
        Me.GridOwners.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOwners})
        '
        'GridViewOwners
        '
        Me.GridViewOwners.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewOwners.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37})
        Me.GridViewOwners.GridControl = Me.GridOwners
        Me.GridViewOwners.Name = "GridViewOwners"
        Me.GridViewOwners.OptionsView.ColumnAutoWidth = False
        Me.GridViewOwners.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewOwners.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewOwners.OptionsView.RowAutoHeight = True
        Me.GridViewOwners.OptionsView.ShowAutoFilterRow = True
        Me.GridViewOwners.OptionsView.ShowGroupPanel = False
        Me.GridViewOwners.RowHeight = 60
        Me.GridViewOwners.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn26, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "First Name"
        Me.GridColumn25.FieldName = "FirstName"
        Me.GridColumn25.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.OptionsColumn.AllowFocus = False
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 0
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Last Name"
        Me.GridColumn26.FieldName = "LastName"
        Me.GridColumn26.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.OptionsColumn.AllowFocus = False
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 1
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Username"
        Me.GridColumn27.FieldName = "Username"
        Me.GridColumn27.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.OptionsColumn.AllowFocus = False
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 2
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Address1"
        Me.GridColumn28.ColumnEdit = Me.txt70
        Me.GridColumn28.FieldName = "Address1"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 3
        Me.GridColumn28.Width = 110
        '
        'txt70
        '
        Me.txt70.AutoHeight = False
        Me.txt70.MaxLength = 70
        Me.txt70.Name = "txt70"
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Address2"
        Me.GridColumn29.ColumnEdit = Me.txt70
        Me.GridColumn29.FieldName = "Address2"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 4
        Me.GridColumn29.Width = 105
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "City"
        Me.GridColumn30.ColumnEdit = Me.txt70
        Me.GridColumn30.FieldName = "City"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 5
        Me.GridColumn30.Width = 101
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "State / Province"
        Me.GridColumn31.ColumnEdit = Me.txt70
        Me.GridColumn31.FieldName = "State"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 6
        Me.GridColumn31.Width = 108
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Country"
        Me.GridColumn32.ColumnEdit = Me.gleCountryCodes
        Me.GridColumn32.FieldName = "CountryCode1042"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 7
        Me.GridColumn32.Width = 111
        '
        'gleCountryCodes
        '
        Me.gleCountryCodes.AutoHeight = False
        Me.gleCountryCodes.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleCountryCodes.DisplayMember = "Country"
        Me.gleCountryCodes.Name = "gleCountryCodes"
        Me.gleCountryCodes.NullText = ""
        Me.gleCountryCodes.ValueMember = "IRSCode"
        Me.gleCountryCodes.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn33, Me.GridColumn34})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowAutoFilterRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn33, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Country"
        Me.GridColumn33.FieldName = "Country"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 0
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Code"
        Me.GridColumn34.FieldName = "IRSCode"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 1
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "ZIP / Post Code"
        Me.GridColumn35.ColumnEdit = Me.txt30
        Me.GridColumn35.FieldName = "ZipCode"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 8
        Me.GridColumn35.Width = 106
        '
        'txt30
        '
        Me.txt30.AutoHeight = False
        Me.txt30.MaxLength = 30
        Me.txt30.Name = "txt30"
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Tax ID / SSN"
        Me.GridColumn36.ColumnEdit = Me.txt50
        Me.GridColumn36.FieldName = "ITIN"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 9
        Me.GridColumn36.Width = 100
        '
        'txt50
        '
        Me.txt50.AutoHeight = False
        Me.txt50.MaxLength = 50
        Me.txt50.Name = "txt50"
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Tax ID Type"
        Me.GridColumn37.ColumnEdit = Me.radTINType1042
        Me.GridColumn37.FieldName = "TINType1042"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 10
        Me.GridColumn37.Width = 112
        '
        'radTINType1042
        '
        Me.radTINType1042.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "SSN / ITIN"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "EIN"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "QU-EIN")})
        Me.radTINType1042.Name = "radTINType1042"
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.LabelControl21)
        Me.PanelControl6.Controls.Add(Me.radMCEIN1042Type)
        Me.PanelControl6.Controls.Add(Me.txtMCEIN1042)
        Me.PanelControl6.Controls.Add(Me.LabelControl22)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1063, 37)
        Me.PanelControl6.TabIndex = 1
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(230, 11)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl21.TabIndex = 3
        Me.LabelControl21.Text = "Type"
        '
        'radMCEIN1042Type
        '
        Me.radMCEIN1042Type.EditValue = 0
        Me.radMCEIN1042Type.Location = New System.Drawing.Point(262, 7)
        Me.radMCEIN1042Type.Name = "radMCEIN1042Type"
        Me.radMCEIN1042Type.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "EIN"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "QI-EIN")})
        Me.radMCEIN1042Type.Size = New System.Drawing.Size(174, 24)
        Me.radMCEIN1042Type.TabIndex = 2
        '
        'txtMCEIN1042
        '
        Me.txtMCEIN1042.Location = New System.Drawing.Point(73, 8)
        Me.txtMCEIN1042.Name = "txtMCEIN1042"
        Me.txtMCEIN1042.Properties.MaxLength = 20
        Me.txtMCEIN1042.Size = New System.Drawing.Size(151, 20)
        Me.txtMCEIN1042.TabIndex = 1
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(10, 11)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl22.TabIndex = 0
        Me.LabelControl22.Text = "Your Tax ID"
        '
        'tb1099Reports
        '
        Me.tb1099Reports.Controls.Add(Me.GridControl1099Report)
        Me.tb1099Reports.Controls.Add(Me.PanelControl8)
        Me.tb1099Reports.Controls.Add(Me.PanelControl7)
        Me.tb1099Reports.Image = CType(resources.GetObject("tb1099Reports.Image"), System.Drawing.Image)
        Me.tb1099Reports.Name = "tb1099Reports"
        Me.tb1099Reports.Size = New System.Drawing.Size(1063, 660)
        Me.tb1099Reports.Text = "Reports"
        '
        'GridControl1099Report
        '
        Me.GridControl1099Report.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1099Report.Location = New System.Drawing.Point(0, 32)
        Me.GridControl1099Report.MainView = Me.GridView1099Report
        Me.GridControl1099Report.Name = "GridControl1099Report"
        Me.GridControl1099Report.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtNumeric})
        Me.GridControl1099Report.Size = New System.Drawing.Size(1063, 523)
        Me.GridControl1099Report.TabIndex = 0
        Me.GridControl1099Report.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1099Report})
        '
        'GridView1099Report
        '
        Me.GridView1099Report.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView1099Report.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPropertyID, Me.colMCPropertyName, Me.colFirstName, Me.colLastName, Me.colAddress1, Me.colAddress2, Me.colCity, Me.colState, Me.colZipCode, Me.colTINType, Me.colITIN, Me.colTINType1042, Me.colCountryCode1042, Me.colFormType, Me.colRentalIncome, Me.colOverrideAmount})
        Me.GridView1099Report.GridControl = Me.GridControl1099Report
        Me.GridView1099Report.Name = "GridView1099Report"
        Me.GridView1099Report.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1099Report.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1099Report.OptionsSelection.EnableAppearanceHideSelection = False
        Me.GridView1099Report.OptionsSelection.MultiSelect = True
        Me.GridView1099Report.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView1099Report.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1099Report.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1099Report.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1099Report.OptionsView.ColumnAutoWidth = False
        Me.GridView1099Report.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1099Report.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1099Report.OptionsView.ShowAutoFilterRow = True
        Me.GridView1099Report.OptionsView.ShowFooter = True
        Me.GridView1099Report.OptionsView.ShowGroupPanel = False
        Me.GridView1099Report.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colPropertyID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colPropertyID
        '
        Me.colPropertyID.AppearanceCell.Options.UseTextOptions = True
        Me.colPropertyID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colPropertyID.AppearanceHeader.Options.UseTextOptions = True
        Me.colPropertyID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colPropertyID.FieldName = "PropertyID"
        Me.colPropertyID.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colPropertyID.Name = "colPropertyID"
        Me.colPropertyID.OptionsColumn.AllowEdit = False
        Me.colPropertyID.OptionsColumn.AllowFocus = False
        Me.colPropertyID.Visible = True
        Me.colPropertyID.VisibleIndex = 1
        Me.colPropertyID.Width = 96
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.OptionsColumn.AllowEdit = False
        Me.colMCPropertyName.OptionsColumn.AllowFocus = False
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.VisibleIndex = 2
        Me.colMCPropertyName.Width = 100
        '
        'colFirstName
        '
        Me.colFirstName.FieldName = "FirstName"
        Me.colFirstName.Name = "colFirstName"
        Me.colFirstName.OptionsColumn.AllowEdit = False
        Me.colFirstName.OptionsColumn.AllowFocus = False
        Me.colFirstName.Visible = True
        Me.colFirstName.VisibleIndex = 3
        Me.colFirstName.Width = 85
        '
        'colLastName
        '
        Me.colLastName.FieldName = "LastName"
        Me.colLastName.Name = "colLastName"
        Me.colLastName.OptionsColumn.AllowEdit = False
        Me.colLastName.OptionsColumn.AllowFocus = False
        Me.colLastName.Visible = True
        Me.colLastName.VisibleIndex = 4
        Me.colLastName.Width = 82
        '
        'colAddress1
        '
        Me.colAddress1.Caption = "Address 1"
        Me.colAddress1.FieldName = "Address1"
        Me.colAddress1.Name = "colAddress1"
        Me.colAddress1.OptionsColumn.AllowEdit = False
        Me.colAddress1.OptionsColumn.AllowFocus = False
        Me.colAddress1.Visible = True
        Me.colAddress1.VisibleIndex = 5
        Me.colAddress1.Width = 103
        '
        'colAddress2
        '
        Me.colAddress2.Caption = "Address 2"
        Me.colAddress2.FieldName = "Address2"
        Me.colAddress2.Name = "colAddress2"
        Me.colAddress2.OptionsColumn.AllowEdit = False
        Me.colAddress2.OptionsColumn.AllowFocus = False
        Me.colAddress2.Visible = True
        Me.colAddress2.VisibleIndex = 6
        Me.colAddress2.Width = 100
        '
        'colCity
        '
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.OptionsColumn.AllowEdit = False
        Me.colCity.OptionsColumn.AllowFocus = False
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 7
        Me.colCity.Width = 96
        '
        'colState
        '
        Me.colState.FieldName = "State"
        Me.colState.Name = "colState"
        Me.colState.OptionsColumn.AllowEdit = False
        Me.colState.OptionsColumn.AllowFocus = False
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 8
        Me.colState.Width = 99
        '
        'colZipCode
        '
        Me.colZipCode.FieldName = "ZipCode"
        Me.colZipCode.Name = "colZipCode"
        Me.colZipCode.OptionsColumn.AllowEdit = False
        Me.colZipCode.OptionsColumn.AllowFocus = False
        Me.colZipCode.Visible = True
        Me.colZipCode.VisibleIndex = 9
        Me.colZipCode.Width = 92
        '
        'colTINType
        '
        Me.colTINType.FieldName = "TINType"
        Me.colTINType.Name = "colTINType"
        Me.colTINType.OptionsColumn.AllowEdit = False
        Me.colTINType.OptionsColumn.AllowFocus = False
        Me.colTINType.Visible = True
        Me.colTINType.VisibleIndex = 10
        Me.colTINType.Width = 104
        '
        'colITIN
        '
        Me.colITIN.Caption = "Tax ID"
        Me.colITIN.FieldName = "ITIN"
        Me.colITIN.Name = "colITIN"
        Me.colITIN.OptionsColumn.AllowEdit = False
        Me.colITIN.OptionsColumn.AllowFocus = False
        Me.colITIN.Visible = True
        Me.colITIN.VisibleIndex = 11
        Me.colITIN.Width = 99
        '
        'colTINType1042
        '
        Me.colTINType1042.FieldName = "TINType1042"
        Me.colTINType1042.Name = "colTINType1042"
        Me.colTINType1042.OptionsColumn.AllowEdit = False
        Me.colTINType1042.OptionsColumn.AllowFocus = False
        '
        'colCountryCode1042
        '
        Me.colCountryCode1042.Caption = "Country Code"
        Me.colCountryCode1042.FieldName = "CountryCode1042"
        Me.colCountryCode1042.Name = "colCountryCode1042"
        Me.colCountryCode1042.OptionsColumn.AllowEdit = False
        Me.colCountryCode1042.OptionsColumn.AllowFocus = False
        Me.colCountryCode1042.Visible = True
        Me.colCountryCode1042.VisibleIndex = 12
        Me.colCountryCode1042.Width = 115
        '
        'colFormType
        '
        Me.colFormType.Caption = "Form"
        Me.colFormType.FieldName = "FormType"
        Me.colFormType.Name = "colFormType"
        Me.colFormType.OptionsColumn.AllowEdit = False
        Me.colFormType.OptionsColumn.AllowFocus = False
        Me.colFormType.Visible = True
        Me.colFormType.VisibleIndex = 13
        '
        'colRentalIncome
        '
        Me.colRentalIncome.FieldName = "RentalIncome"
        Me.colRentalIncome.Name = "colRentalIncome"
        Me.colRentalIncome.OptionsColumn.AllowEdit = False
        Me.colRentalIncome.OptionsColumn.AllowFocus = False
        Me.colRentalIncome.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "RentalIncome", "0.00")})
        Me.colRentalIncome.Visible = True
        Me.colRentalIncome.VisibleIndex = 14
        Me.colRentalIncome.Width = 91
        '
        'colOverrideAmount
        '
        Me.colOverrideAmount.AppearanceCell.Options.UseTextOptions = True
        Me.colOverrideAmount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colOverrideAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.colOverrideAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colOverrideAmount.Caption = "Override Amount"
        Me.colOverrideAmount.ColumnEdit = Me.txtNumeric
        Me.colOverrideAmount.DisplayFormat.FormatString = "0.00"
        Me.colOverrideAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOverrideAmount.FieldName = "OverrideAmount"
        Me.colOverrideAmount.Name = "colOverrideAmount"
        Me.colOverrideAmount.Visible = True
        Me.colOverrideAmount.VisibleIndex = 15
        Me.colOverrideAmount.Width = 100
        '
        'txtNumeric
        '
        Me.txtNumeric.AutoHeight = False
        Me.txtNumeric.Mask.EditMask = "[0-9.]+"
        Me.txtNumeric.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtNumeric.Name = "txtNumeric"
        '
        'PanelControl8
        '
        Me.PanelControl8.Controls.Add(Me.lbl1099AmountSelected)
        Me.PanelControl8.Controls.Add(Me.lbl1099RowsSelected)
        Me.PanelControl8.Controls.Add(Me.lbl1)
        Me.PanelControl8.Controls.Add(Me.llb0)
        Me.PanelControl8.Controls.Add(Me.GroupControl1)
        Me.PanelControl8.Controls.Add(Me.GroupControl6)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl8.Location = New System.Drawing.Point(0, 555)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(1063, 105)
        Me.PanelControl8.TabIndex = 3
        '
        'lbl1099AmountSelected
        '
        Me.lbl1099AmountSelected.Location = New System.Drawing.Point(440, 48)
        Me.lbl1099AmountSelected.Name = "lbl1099AmountSelected"
        Me.lbl1099AmountSelected.Size = New System.Drawing.Size(22, 13)
        Me.lbl1099AmountSelected.TabIndex = 14
        Me.lbl1099AmountSelected.Text = "0.00"
        '
        'lbl1099RowsSelected
        '
        Me.lbl1099RowsSelected.Location = New System.Drawing.Point(404, 29)
        Me.lbl1099RowsSelected.Name = "lbl1099RowsSelected"
        Me.lbl1099RowsSelected.Size = New System.Drawing.Size(6, 13)
        Me.lbl1099RowsSelected.TabIndex = 13
        Me.lbl1099RowsSelected.Text = "0"
        '
        'lbl1
        '
        Me.lbl1.Location = New System.Drawing.Point(324, 48)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(110, 13)
        Me.lbl1.TabIndex = 12
        Me.lbl1.Text = "Total amount selected:"
        '
        'llb0
        '
        Me.llb0.Location = New System.Drawing.Point(324, 29)
        Me.llb0.Name = "llb0"
        Me.llb0.Size = New System.Drawing.Size(74, 13)
        Me.llb0.TabIndex = 11
        Me.llb0.Text = "Rows Selected:"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.cmb1042Copy)
        Me.GroupControl1.Controls.Add(Me.ckShowPrint)
        Me.GroupControl1.Controls.Add(Me.radPrintCopy)
        Me.GroupControl1.Controls.Add(Me.btnPrint1099)
        Me.GroupControl1.Location = New System.Drawing.Point(92, 5)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(226, 98)
        Me.GroupControl1.TabIndex = 10
        Me.GroupControl1.Text = "Print"
        '
        'cmb1042Copy
        '
        Me.cmb1042Copy.EditValue = "Copy A"
        Me.cmb1042Copy.Enabled = False
        Me.cmb1042Copy.Location = New System.Drawing.Point(151, 24)
        Me.cmb1042Copy.Name = "cmb1042Copy"
        Me.cmb1042Copy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmb1042Copy.Properties.Items.AddRange(New Object() {"Copy A", "Copy B", "Copy C", "Copy D", "Copy E"})
        Me.cmb1042Copy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmb1042Copy.Size = New System.Drawing.Size(65, 20)
        Me.cmb1042Copy.TabIndex = 8
        '
        'ckShowPrint
        '
        Me.ckShowPrint.Enabled = False
        Me.ckShowPrint.Location = New System.Drawing.Point(28, 73)
        Me.ckShowPrint.Name = "ckShowPrint"
        Me.ckShowPrint.Properties.Caption = "Preview form?"
        Me.ckShowPrint.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckShowPrint.Size = New System.Drawing.Size(101, 19)
        Me.ckShowPrint.TabIndex = 7
        '
        'radPrintCopy
        '
        Me.radPrintCopy.EditValue = 0
        Me.radPrintCopy.Enabled = False
        Me.radPrintCopy.Location = New System.Drawing.Point(5, 24)
        Me.radPrintCopy.Name = "radPrintCopy"
        Me.radPrintCopy.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Red Copy for IRS"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Other copies")})
        Me.radPrintCopy.Size = New System.Drawing.Size(124, 45)
        Me.radPrintCopy.TabIndex = 5
        '
        'btnPrint1099
        '
        Me.btnPrint1099.Enabled = False
        Me.btnPrint1099.Image = CType(resources.GetObject("btnPrint1099.Image"), System.Drawing.Image)
        Me.btnPrint1099.Location = New System.Drawing.Point(151, 63)
        Me.btnPrint1099.Name = "btnPrint1099"
        Me.btnPrint1099.Size = New System.Drawing.Size(65, 29)
        Me.btnPrint1099.TabIndex = 6
        Me.btnPrint1099.Text = "Print"
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.radViewType)
        Me.GroupControl6.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(81, 98)
        Me.GroupControl6.TabIndex = 9
        Me.GroupControl6.Text = "View"
        '
        'radViewType
        '
        Me.radViewType.EditValue = 0
        Me.radViewType.Location = New System.Drawing.Point(5, 24)
        Me.radViewType.Name = "radViewType"
        Me.radViewType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "All"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "1042's"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "1099's")})
        Me.radViewType.Size = New System.Drawing.Size(70, 68)
        Me.radViewType.TabIndex = 3
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.LabelControl24)
        Me.PanelControl7.Controls.Add(Me.LabelControl23)
        Me.PanelControl7.Controls.Add(Me.cmb1099Year)
        Me.PanelControl7.Controls.Add(Me.btnLoad1099Reports)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1063, 32)
        Me.PanelControl7.TabIndex = 2
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl24.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl24.Location = New System.Drawing.Point(232, 2)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(829, 28)
        Me.LabelControl24.TabIndex = 3
        Me.LabelControl24.Text = resources.GetString("LabelControl24.Text")
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(23, 9)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl23.TabIndex = 2
        Me.LabelControl23.Text = "Year"
        '
        'cmb1099Year
        '
        Me.cmb1099Year.Location = New System.Drawing.Point(51, 6)
        Me.cmb1099Year.Name = "cmb1099Year"
        Me.cmb1099Year.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmb1099Year.Properties.DropDownRows = 6
        Me.cmb1099Year.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmb1099Year.Size = New System.Drawing.Size(71, 20)
        Me.cmb1099Year.TabIndex = 1
        '
        'btnLoad1099Reports
        '
        Me.btnLoad1099Reports.Image = CType(resources.GetObject("btnLoad1099Reports.Image"), System.Drawing.Image)
        Me.btnLoad1099Reports.Location = New System.Drawing.Point(128, 5)
        Me.btnLoad1099Reports.Name = "btnLoad1099Reports"
        Me.btnLoad1099Reports.Size = New System.Drawing.Size(74, 21)
        Me.btnLoad1099Reports.TabIndex = 1
        Me.btnLoad1099Reports.Text = "Refresh"
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Location"
        Me.GridColumn3.FieldName = "Location"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'panelSalesTouristTaxReports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabTax)
        Me.Name = "panelSalesTouristTaxReports"
        Me.Size = New System.Drawing.Size(1073, 718)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.pnlBottomToolBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottomToolBar.ResumeLayout(False)
        CType(Me.tbToolbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbToolbar.ResumeLayout(False)
        Me.tbGeneral.ResumeLayout(False)
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        CType(Me.ckViewMCOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPaidByTO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDateRange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbOwnerAccount.ResumeLayout(False)
        Me.tbOwnerAccount.PerformLayout()
        CType(Me.GridTaxReports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSTaxReports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabTax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTax.ResumeLayout(False)
        Me.tbOverview.ResumeLayout(False)
        Me.tbTouristTax.ResumeLayout(False)
        CType(Me.GridControlScheduleA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSScheduleA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewScheduleA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtTotalTaxDue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectionAllowance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleTaxRegion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckScheduleAMCOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbScheduleAYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbScheduleAMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSalesTax.ResumeLayout(False)
        CType(Me.GridControlSalesTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSSalesTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSalesTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtTotalSalesTaxDue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalesTaxCollectionAllowance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleSalesTaxRegion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSalesTaxMCOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSalesTaxYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSalesTaxMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbOtherTax.ResumeLayout(False)
        CType(Me.GridControlOtherTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSOtherTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOtherTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtOtherTaxDue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOtherTaxCollectionAllowance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleOtherTaxRegion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckOtherTaxMCOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOtherTaxYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOtherTaxMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbTaxSettings.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.txtTax3Name.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTax2Name.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTax1Name.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb1099sAnd1042s.ResumeLayout(False)
        CType(Me.Tab1099sand1042s, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab1099sand1042s.ResumeLayout(False)
        Me.tb1099Settings.ResumeLayout(False)
        CType(Me.GridOwners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSOwners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOwners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleCountryCodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radTINType1042, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.radMCEIN1042Type.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMCEIN1042.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb1099Reports.ResumeLayout(False)
        CType(Me.GridControl1099Report, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1099Report, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.PanelControl8.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.cmb1042Copy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowPrint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radPrintCopy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        CType(Me.radViewType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.cmb1099Year.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
