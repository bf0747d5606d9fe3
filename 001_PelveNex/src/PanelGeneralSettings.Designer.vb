Partial Class PanelGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tbMCSettings = New DevExpress.XtraTab.XtraTabControl()
        Me.tabEscrowSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.ckSendOnlyBaseOwnerAmountToOwnerAccount = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.grdEscrowCategories = New DevExpress.XtraGrid.GridControl()
        Me.GridViewEscrowCategories = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Category = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMinimumEscrowAccountBalance = New DevExpress.XtraEditors.TextEdit()
        Me.tbReportSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tbReportGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.radTaxReportsBasedOnDepartureDate = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.btnUploadLogo = New DevExpress.XtraEditors.SimpleButton()
        Me.txtOwnerStatementHeader = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.tbReportOwnerAccount = New DevExpress.XtraTab.XtraTabPage()
        Me.txtFooter = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.tbGuestConfirmation = New DevExpress.XtraTab.XtraTabPage()
        Me.txtGuestBookingConfirmationFooter = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.tabCleaningFees = New DevExpress.XtraTab.XtraTabPage()
        Me.gleDefaultCleaner = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.BSCleaners = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.grpHourlyRate = New DevExpress.XtraEditors.GroupControl()
        Me.txtCleaningChargeHourlyRate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.grpPropertySize = New DevExpress.XtraEditors.GroupControl()
        Me.gridCleaningCosts = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCleaningCosts = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Bedrooms = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CleaningFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnDeleteCleanFee = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.radCleaningChargeHourly = New DevExpress.XtraEditors.RadioGroup()
        Me.tabBookingRequirements = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.ckAllowOwnersToSeeOwnerBookingAmount = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDefaultCheckoutTime = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDefaultCheckinTime = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMCCommissionPercent = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnDeleteBookingRequirement = New DevExpress.XtraEditors.SimpleButton()
        Me.gridBookingRequirements = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBookingRequirements = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colItem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.Code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtCode = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabBookingCategories = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlBookingCategoryColors = New DevExpress.XtraEditors.PanelControl()
        Me.gridBookingCategories = New DevExpress.XtraGrid.GridControl()
        Me.BSBookingCategories = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewBookingCategories = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtCode7 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtDescription = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colColor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColorSelect = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAllowMoveOnBookingScheduler = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnDeleteBookingCategory = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddBookingCategory = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.gleDefaultNewOnlineBookingCategory = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.gleDefaultNewTOBookingCategory = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.gleDefaultNewMCBookingCategory = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.gleDefaultNewOwnerBookingCategory = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.gleViewNewOwner = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMCUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.tbTelephone = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.ckWOMustCallFromVilla = New DevExpress.XtraEditors.CheckEdit()
        Me.ckCleanerMustCallFromVilla = New DevExpress.XtraEditors.CheckEdit()
        Me.tbAOACategories = New DevExpress.XtraTab.XtraTabPage()
        Me.btnDeleteAOACategory = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddAOACategory = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.GridAOACategories = New DevExpress.XtraGrid.GridControl()
        Me.BSAOACategories = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewAOACategories = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colAOAID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAOADescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colAOARank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtNumber = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.tabProperties = New DevExpress.XtraTab.XtraTabPage()
        Me.GridProperties = New DevExpress.XtraGrid.GridControl()
        Me.BSProperties = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewPropertySetup = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.bandProperty = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMCPropertyName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bandGeneral = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colBedrooms = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.cmbBedsSleeps = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txtEdit25 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colBathrooms = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.cmbBaths = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colSleeps = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPool = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colSpa = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colGamesRoom = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colGasFree = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAOACategory = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gleAOACategory = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPropertyClass = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.glePropertyClass = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BandedGridColumn5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.bandLocation = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colCommunityID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gleCommunity = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BandedGridColumn8 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gleTaxLocation = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.bandWebsite = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colShowOnMCWebsite = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn9 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.spinCalendarRows = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BandedGridColumn11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.spinCalendarCols = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BandedGridColumn7 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txt100 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BandedGridColumn15 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn14 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bandCleaning = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCleaningFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txtDecimal = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BandedGridColumn16 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.glePropertyDefaultCleaner = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.bandFinancial = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colCurrency = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gleCurrency = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BandedGridColumn6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMinEscrow = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.bandSupersites = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colAcceptCylavioBookings = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAcceptCRSDirectAgentBookings = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colRentalCompliant = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn17 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ckShowSupersite = New DevExpress.XtraEditors.CheckEdit()
        Me.ckShowGeneral = New DevExpress.XtraEditors.CheckEdit()
        Me.ckShowFinancial = New DevExpress.XtraEditors.CheckEdit()
        Me.ckShowLocation = New DevExpress.XtraEditors.CheckEdit()
        Me.ckShowCleaning = New DevExpress.XtraEditors.CheckEdit()
        Me.ckShowWebsite = New DevExpress.XtraEditors.CheckEdit()
        Me.BSEscrowCategories = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSCleaningCosts = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSBookingRequirements = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSDefaultBookingCategories = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.BSTwilioSettings = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.tbMCSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbMCSettings.SuspendLayout()
        Me.tabEscrowSettings.SuspendLayout()
        CType(Me.ckSendOnlyBaseOwnerAmountToOwnerAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.grdEscrowCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewEscrowCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.txtMinimumEscrowAccountBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbReportSettings.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tbReportGeneral.SuspendLayout()
        CType(Me.radTaxReportsBasedOnDepartureDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOwnerStatementHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbReportOwnerAccount.SuspendLayout()
        CType(Me.txtFooter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbGuestConfirmation.SuspendLayout()
        CType(Me.txtGuestBookingConfirmationFooter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCleaningFees.SuspendLayout()
        CType(Me.gleDefaultCleaner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSCleaners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.grpHourlyRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHourlyRate.SuspendLayout()
        CType(Me.txtCleaningChargeHourlyRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPropertySize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPropertySize.SuspendLayout()
        CType(Me.gridCleaningCosts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCleaningCosts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.radCleaningChargeHourly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBookingRequirements.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.ckAllowOwnersToSeeOwnerBookingAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDefaultCheckoutTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDefaultCheckinTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMCCommissionPercent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridBookingRequirements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBookingRequirements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBookingCategories.SuspendLayout()
        CType(Me.pnlBookingCategoryColors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBookingCategoryColors.SuspendLayout()
        CType(Me.gridBookingCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBookingCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBookingCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCode7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.gleDefaultNewOnlineBookingCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleDefaultNewTOBookingCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleDefaultNewMCBookingCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleDefaultNewOwnerBookingCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleViewNewOwner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbTelephone.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.ckWOMustCallFromVilla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCleanerMustCallFromVilla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbAOACategories.SuspendLayout()
        CType(Me.GridAOACategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSAOACategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAOACategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabProperties.SuspendLayout()
        CType(Me.GridProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPropertySetup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBedsSleeps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEdit25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBaths, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleAOACategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.glePropertyClass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleCommunity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleTaxLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spinCalendarRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spinCalendarCols, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDecimal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.glePropertyDefaultCleaner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ckShowSupersite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowGeneral.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowFinancial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowCleaning.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowWebsite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSEscrowCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSCleaningCosts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBookingRequirements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSDefaultBookingCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSTwilioSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "MCUserID"
        Me.GridColumn1.FieldName = "MCUserID"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'tbMCSettings
        '
        Me.tbMCSettings.Location = New System.Drawing.Point(32, 21)
        Me.tbMCSettings.Name = "tbMCSettings"
        Me.tbMCSettings.SelectedTabPage = Me.tabEscrowSettings
        Me.tbMCSettings.Size = New System.Drawing.Size(902, 591)
        Me.tbMCSettings.TabIndex = 9
        Me.tbMCSettings.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabEscrowSettings, Me.tbReportSettings, Me.tabCleaningFees, Me.tabBookingRequirements, Me.tabBookingCategories, Me.tbTelephone, Me.tbAOACategories, Me.tabProperties})
        '
        'tabEscrowSettings
        '
        Me.tabEscrowSettings.Controls.Add(Me.ckSendOnlyBaseOwnerAmountToOwnerAccount)
        Me.tabEscrowSettings.Controls.Add(Me.LabelControl22)
        Me.tabEscrowSettings.Controls.Add(Me.PanelControl7)
        Me.tabEscrowSettings.Controls.Add(Me.txtMinimumEscrowAccountBalance)
        Me.tabEscrowSettings.Image = My.Resources.Resources.navEscrowAccount16
        Me.tabEscrowSettings.Name = "tabEscrowSettings"
        Me.tabEscrowSettings.Size = New System.Drawing.Size(896, 556)
        Me.tabEscrowSettings.Text = "Owner Account / Categories"
        '
        'ckSendOnlyBaseOwnerAmountToOwnerAccount
        '
        Me.ckSendOnlyBaseOwnerAmountToOwnerAccount.Location = New System.Drawing.Point(276, 82)
        Me.ckSendOnlyBaseOwnerAmountToOwnerAccount.Name = "ckSendOnlyBaseOwnerAmountToOwnerAccount"
        Me.ckSendOnlyBaseOwnerAmountToOwnerAccount.Properties.Appearance.Options.UseTextOptions = True
        Me.ckSendOnlyBaseOwnerAmountToOwnerAccount.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ckSendOnlyBaseOwnerAmountToOwnerAccount.Properties.Caption = "When sending payments to owner account, default the amount to the net owner amoun" & _
    "t (if checked, this will default to the total booking amount)"
        Me.ckSendOnlyBaseOwnerAmountToOwnerAccount.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckSendOnlyBaseOwnerAmountToOwnerAccount.Size = New System.Drawing.Size(328, 43)
        Me.ckSendOnlyBaseOwnerAmountToOwnerAccount.TabIndex = 5
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(278, 45)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(157, 13)
        Me.LabelControl22.TabIndex = 2
        Me.LabelControl22.Text = "Minimum Owner Account Balance"
        '
        'PanelControl7
        '
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.grdEscrowCategories)
        Me.PanelControl7.Controls.Add(Me.PanelControl8)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(255, 556)
        Me.PanelControl7.TabIndex = 1
        '
        'grdEscrowCategories
        '
        Me.grdEscrowCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEscrowCategories.Location = New System.Drawing.Point(0, 26)
        Me.grdEscrowCategories.MainView = Me.GridViewEscrowCategories
        Me.grdEscrowCategories.Name = "grdEscrowCategories"
        Me.grdEscrowCategories.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.grdEscrowCategories.Size = New System.Drawing.Size(255, 530)
        Me.grdEscrowCategories.TabIndex = 6
        Me.grdEscrowCategories.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewEscrowCategories})
        '
        'GridViewEscrowCategories
        '
        Me.GridViewEscrowCategories.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Category, Me.GridColumn1})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.SystemColors.GrayText
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.GridColumn1
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "0"
        Me.GridViewEscrowCategories.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridViewEscrowCategories.GridControl = Me.grdEscrowCategories
        Me.GridViewEscrowCategories.Name = "GridViewEscrowCategories"
        Me.GridViewEscrowCategories.NewItemRowText = "Enter new category here"
        Me.GridViewEscrowCategories.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewEscrowCategories.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewEscrowCategories.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewEscrowCategories.OptionsCustomization.AllowGroup = False
        Me.GridViewEscrowCategories.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewEscrowCategories.OptionsCustomization.AllowSort = False
        Me.GridViewEscrowCategories.OptionsMenu.EnableColumnMenu = False
        Me.GridViewEscrowCategories.OptionsNavigation.AutoFocusNewRow = True
        Me.GridViewEscrowCategories.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewEscrowCategories.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewEscrowCategories.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridViewEscrowCategories.OptionsView.ShowGroupPanel = False
        Me.GridViewEscrowCategories.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Category, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Category
        '
        Me.Category.Caption = "Category"
        Me.Category.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.Category.FieldName = "Category"
        Me.Category.Name = "Category"
        Me.Category.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Category.OptionsColumn.AllowMove = False
        Me.Category.OptionsColumn.AllowShowHide = False
        Me.Category.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.Category.Visible = True
        Me.Category.VisibleIndex = 0
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaxLength = 100
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        Me.RepositoryItemTextEdit1.NullValuePrompt = "Enter Category"
        '
        'PanelControl8
        '
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.LabelControl4)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(255, 26)
        Me.PanelControl8.TabIndex = 6
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(16, 5)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl4.TabIndex = 5
        Me.LabelControl4.Text = "Payment Categories"
        '
        'txtMinimumEscrowAccountBalance
        '
        Me.txtMinimumEscrowAccountBalance.EditValue = ""
        Me.txtMinimumEscrowAccountBalance.Location = New System.Drawing.Point(542, 42)
        Me.txtMinimumEscrowAccountBalance.Name = "txtMinimumEscrowAccountBalance"
        Me.txtMinimumEscrowAccountBalance.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMinimumEscrowAccountBalance.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtMinimumEscrowAccountBalance.Properties.DisplayFormat.FormatString = "#.00"
        Me.txtMinimumEscrowAccountBalance.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMinimumEscrowAccountBalance.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMinimumEscrowAccountBalance.Size = New System.Drawing.Size(62, 20)
        Me.txtMinimumEscrowAccountBalance.TabIndex = 4
        '
        'tbReportSettings
        '
        Me.tbReportSettings.Controls.Add(Me.XtraTabControl1)
        Me.tbReportSettings.Image = My.Resources.Resources.navReportWriter16
        Me.tbReportSettings.Name = "tbReportSettings"
        Me.tbReportSettings.Size = New System.Drawing.Size(896, 556)
        Me.tbReportSettings.Text = "Report"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tbReportGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(896, 556)
        Me.XtraTabControl1.TabIndex = 4
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbReportGeneral, Me.tbReportOwnerAccount, Me.tbGuestConfirmation})
        '
        'tbReportGeneral
        '
        Me.tbReportGeneral.Controls.Add(Me.radTaxReportsBasedOnDepartureDate)
        Me.tbReportGeneral.Controls.Add(Me.LabelControl23)
        Me.tbReportGeneral.Controls.Add(Me.LabelControl17)
        Me.tbReportGeneral.Controls.Add(Me.LabelControl10)
        Me.tbReportGeneral.Controls.Add(Me.btnUploadLogo)
        Me.tbReportGeneral.Controls.Add(Me.txtOwnerStatementHeader)
        Me.tbReportGeneral.Controls.Add(Me.LabelControl9)
        Me.tbReportGeneral.Name = "tbReportGeneral"
        Me.tbReportGeneral.Size = New System.Drawing.Size(890, 528)
        Me.tbReportGeneral.Text = "General"
        '
        'radTaxReportsBasedOnDepartureDate
        '
        Me.radTaxReportsBasedOnDepartureDate.Location = New System.Drawing.Point(37, 308)
        Me.radTaxReportsBasedOnDepartureDate.Name = "radTaxReportsBasedOnDepartureDate"
        Me.radTaxReportsBasedOnDepartureDate.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Arrival Date"), New DevExpress.XtraEditors.Controls.RadioGroupItem(-1, "Departure Date"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Tax Report Date (set in Bookings List)")})
        Me.radTaxReportsBasedOnDepartureDate.Size = New System.Drawing.Size(220, 63)
        Me.radTaxReportsBasedOnDepartureDate.TabIndex = 7
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(37, 289)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(162, 13)
        Me.LabelControl23.TabIndex = 6
        Me.LabelControl23.Text = "Reservation tax reports based on"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl17.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl17.Location = New System.Drawing.Point(37, 60)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(350, 41)
        Me.LabelControl17.TabIndex = 5
        Me.LabelControl17.Text = "The logo will be adjusted to a maximum height of 125 pixels. To avoid auto-resizi" & _
    "ng, ensure the height of your logo is exactly 125 pixels. "
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl10.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Location = New System.Drawing.Point(37, 131)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(383, 41)
        Me.LabelControl10.TabIndex = 2
        Me.LabelControl10.Text = "In the box below, enter the information to appear at the top of various reports w" & _
    "hen printed (this is typically your company name, address, telephone number)"
        '
        'btnUploadLogo
        '
        Me.btnUploadLogo.Location = New System.Drawing.Point(393, 60)
        Me.btnUploadLogo.Name = "btnUploadLogo"
        Me.btnUploadLogo.Size = New System.Drawing.Size(83, 27)
        Me.btnUploadLogo.TabIndex = 1
        Me.btnUploadLogo.Text = "Upload Logo..."
        '
        'txtOwnerStatementHeader
        '
        Me.txtOwnerStatementHeader.Location = New System.Drawing.Point(38, 178)
        Me.txtOwnerStatementHeader.Name = "txtOwnerStatementHeader"
        Me.txtOwnerStatementHeader.Size = New System.Drawing.Size(438, 101)
        Me.txtOwnerStatementHeader.TabIndex = 3
        Me.txtOwnerStatementHeader.UseOptimizedRendering = True
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl9.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Location = New System.Drawing.Point(37, 27)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(281, 38)
        Me.LabelControl9.TabIndex = 0
        Me.LabelControl9.Text = "Click here to select your logo JPG file to upload. This will be displayed at the " & _
    "top-left of various reports"
        '
        'tbReportOwnerAccount
        '
        Me.tbReportOwnerAccount.Controls.Add(Me.txtFooter)
        Me.tbReportOwnerAccount.Controls.Add(Me.LabelControl2)
        Me.tbReportOwnerAccount.Name = "tbReportOwnerAccount"
        Me.tbReportOwnerAccount.Size = New System.Drawing.Size(890, 528)
        Me.tbReportOwnerAccount.Text = "Owner Account"
        '
        'txtFooter
        '
        Me.txtFooter.Location = New System.Drawing.Point(22, 88)
        Me.txtFooter.Name = "txtFooter"
        Me.txtFooter.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFooter.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtFooter.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtFooter.Size = New System.Drawing.Size(607, 102)
        Me.txtFooter.TabIndex = 5
        Me.txtFooter.UseOptimizedRendering = True
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(20, 52)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(384, 30)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "In the box below, enter the information to appear at the bottom of the Owner acco" & _
    "unt when printed. This is usually payment information and terms."
        '
        'tbGuestConfirmation
        '
        Me.tbGuestConfirmation.Controls.Add(Me.txtGuestBookingConfirmationFooter)
        Me.tbGuestConfirmation.Controls.Add(Me.LabelControl13)
        Me.tbGuestConfirmation.Name = "tbGuestConfirmation"
        Me.tbGuestConfirmation.Size = New System.Drawing.Size(890, 528)
        Me.tbGuestConfirmation.Text = "Guest Confirmation"
        '
        'txtGuestBookingConfirmationFooter
        '
        Me.txtGuestBookingConfirmationFooter.Location = New System.Drawing.Point(29, 70)
        Me.txtGuestBookingConfirmationFooter.Name = "txtGuestBookingConfirmationFooter"
        Me.txtGuestBookingConfirmationFooter.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGuestBookingConfirmationFooter.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtGuestBookingConfirmationFooter.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtGuestBookingConfirmationFooter.Size = New System.Drawing.Size(607, 102)
        Me.txtGuestBookingConfirmationFooter.TabIndex = 7
        Me.txtGuestBookingConfirmationFooter.UseOptimizedRendering = True
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl13.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl13.Location = New System.Drawing.Point(27, 34)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(609, 30)
        Me.LabelControl13.TabIndex = 6
        Me.LabelControl13.Text = "In the box below, enter the information to appear at the bottom of the Guest Book" & _
    "ing Confirmaion"
        '
        'tabCleaningFees
        '
        Me.tabCleaningFees.Controls.Add(Me.gleDefaultCleaner)
        Me.tabCleaningFees.Controls.Add(Me.LabelControl21)
        Me.tabCleaningFees.Controls.Add(Me.PanelControl6)
        Me.tabCleaningFees.Controls.Add(Me.LabelControl19)
        Me.tabCleaningFees.Controls.Add(Me.radCleaningChargeHourly)
        Me.tabCleaningFees.Image = My.Resources.Resources.navCleaning16
        Me.tabCleaningFees.Name = "tabCleaningFees"
        Me.tabCleaningFees.Size = New System.Drawing.Size(896, 556)
        Me.tabCleaningFees.Text = "Cleans"
        '
        'gleDefaultCleaner
        '
        Me.gleDefaultCleaner.Location = New System.Drawing.Point(548, 68)
        Me.gleDefaultCleaner.Name = "gleDefaultCleaner"
        Me.gleDefaultCleaner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleDefaultCleaner.Properties.DataSource = Me.BSCleaners
        Me.gleDefaultCleaner.Properties.DisplayMember = "FileAs"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
