Partial Class PanelBillPaymentsAndAssets
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.  

#Region "Component Designer generated code"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelBillPaymentsAndAssets))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem72 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem73 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem83 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.colVoid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridInvoiceReport = New DevExpress.XtraGrid.GridControl()
        Me.BSInvoices = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewInvoices = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1_20 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colDateInvoiceReceived = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colDateInvoicePaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCategoryID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridLookUpInvoiceCategory = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1_60 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colInvoiceNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt55 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1_Dec = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colPaymentMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCheckNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colComments = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.colContactID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridLookUpInvoiceContactID = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Img = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridImageURL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInOwnerAccount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceRowID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1_50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridViewAssetReport = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlInvoiceReportToolBar = New DevExpress.XtraEditors.PanelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tbFilter = New DevExpress.XtraTab.XtraTabPage()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ckViewLatestBatchOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.radAllProperties = New DevExpress.XtraEditors.RadioGroup()
        Me.dteTo = New DevExpress.XtraEditors.DateEdit()
        Me.dteFrom = New DevExpress.XtraEditors.DateEdit()
        Me.tbInvoice = New DevExpress.XtraTab.XtraTabPage()
        Me.btnAddBatch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddInvoice = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteInvoice = New DevExpress.XtraEditors.SimpleButton()
        Me.tbView = New DevExpress.XtraTab.XtraTabPage()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnResetView = New DevExpress.XtraEditors.SimpleButton()
        Me.radSelectView = New DevExpress.XtraEditors.RadioGroup()
        Me.tbScan = New DevExpress.XtraTab.XtraTabPage()
        Me.btnViewInvoice = New DevExpress.XtraEditors.SimpleButton()
        Me.btnScanInvoice = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteScan = New DevExpress.XtraEditors.SimpleButton()
        Me.tbPayCheck = New DevExpress.XtraTab.XtraTabPage()
        Me.cmbCheckType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPayeeAddress = New DevExpress.XtraEditors.MemoExEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSelectedBillsCount = New DevExpress.XtraEditors.LabelControl()
        Me.txtVOffset = New DevExpress.XtraEditors.SpinEdit()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSelectedBillsTotal = New DevExpress.XtraEditors.LabelControl()
        Me.radCheckInvOrAcc = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMemo = New DevExpress.XtraEditors.TextEdit()
        Me.txtCheckPayableTo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSelectionError = New DevExpress.XtraEditors.LabelControl()
        Me.txtCheckNumber = New DevExpress.XtraEditors.TextEdit()
        Me.btnPrintCheck = New DevExpress.XtraEditors.SimpleButton()
        Me.ckPrintCheckNumber = New DevExpress.XtraEditors.CheckEdit()
        Me.tbOwnerAccount = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.dteOwnerAccountDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnAddToOwnerAccount = New DevExpress.XtraEditors.SimpleButton()
        Me.tbTools = New DevExpress.XtraTab.XtraTabPage()
        Me.btnPayOwner = New DevExpress.XtraEditors.SimpleButton()
        Me.PS1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.grpAddBatch = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.gridInvoiceBatch = New DevExpress.XtraGrid.GridControl()
        Me.gridViewInvoiceBatch = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPropertyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tx55 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colAccountNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtDecimal = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colInvoiceReceivedDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colInvoiceDueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt60 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt20 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.btnClearBatchList = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMoveAllToVendorList = New DevExpress.XtraEditors.SimpleButton()
        Me.dteDefaultSendToEscrow = New DevExpress.XtraEditors.DateEdit()
        Me.btnMoveToVendorList = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDefaultAmount = New DevExpress.XtraEditors.TextEdit()
        Me.ckDefaultApplyToEscrow = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.dteDefaultInvoiceReceived = New DevExpress.XtraEditors.DateEdit()
        Me.txtDefaultInvoiceNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDefaultAccountNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.dteDefaultInvoiceDue = New DevExpress.XtraEditors.DateEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.gridPropertyInvoiceBatchList = New DevExpress.XtraGrid.GridControl()
        Me.BSPropertyListBatch = New System.Windows.Forms.BindingSource(Me.components)
        Me.gridviewPropertyInvoiceBatchList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAdded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.gleVendor = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCancelAddBatch = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.ckBatchFlagAsPaid = New DevExpress.XtraEditors.CheckEdit()
        Me.btnConfirmAddBatch = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.radBatchCheckInvOrAcc = New DevExpress.XtraEditors.RadioGroup()
        Me.lblBatchCheckTotal = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.btnBatchPrintCheck = New DevExpress.XtraEditors.SimpleButton()
        Me.txtBatchMemo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.ckBatchPrintOnCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.txtBatchCheckNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBatchCheckPayableTo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.BSContacts = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridInvoiceReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpInvoiceCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1_60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1_Dec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpInvoiceContactID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1_50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAssetReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlInvoiceReportToolBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInvoiceReportToolBar.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tbFilter.SuspendLayout()
        CType(Me.ckViewLatestBatchOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radAllProperties.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbInvoice.SuspendLayout()
        Me.tbView.SuspendLayout()
        CType(Me.radSelectView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbScan.SuspendLayout()
        Me.tbPayCheck.SuspendLayout()
        CType(Me.cmbCheckType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayeeAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVOffset.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radCheckInvOrAcc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheckPayableTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheckNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPrintCheckNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbOwnerAccount.SuspendLayout()
        CType(Me.dteOwnerAccountDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteOwnerAccountDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbTools.SuspendLayout()
        CType(Me.PS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAddBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAddBatch.SuspendLayout()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.gridInvoiceBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridViewInvoiceBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tx55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDecimal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.dteDefaultSendToEscrow.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDefaultSendToEscrow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDefaultAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDefaultApplyToEscrow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDefaultInvoiceReceived.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDefaultInvoiceReceived.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDefaultInvoiceNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDefaultAccountNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDefaultInvoiceDue.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDefaultInvoiceDue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.gridPropertyInvoiceBatchList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSPropertyListBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridviewPropertyInvoiceBatchList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.gleVendor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.ckBatchFlagAsPaid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.radBatchCheckInvOrAcc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBatchMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBatchPrintOnCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBatchCheckNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBatchCheckPayableTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colVoid
        '
        Me.colVoid.AppearanceHeader.Options.UseTextOptions = True
        Me.colVoid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colVoid.Caption = "Void"
        Me.colVoid.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.colVoid.FieldName = "Void"
        Me.colVoid.Name = "colVoid"
        Me.colVoid.OptionsColumn.AllowEdit = False
        Me.colVoid.OptionsColumn.AllowFocus = False
        Me.colVoid.OptionsColumn.FixedWidth = True
        Me.colVoid.Visible = True
        Me.colVoid.VisibleIndex = 14
        Me.colVoid.Width = 30
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Caption = "Check"
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'colBalance
        '
        Me.colBalance.AppearanceCell.Options.UseTextOptions = True
        Me.colBalance.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBalance.AppearanceHeader.Options.UseTextOptions = True
        Me.colBalance.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBalance.Caption = "A/C Bal"
        Me.colBalance.DisplayFormat.FormatString = "0.00"
        Me.colBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBalance.FieldName = "TodaysBalance"
        Me.colBalance.Name = "colBalance"
        Me.colBalance.OptionsColumn.AllowEdit = False
        Me.colBalance.OptionsColumn.AllowFocus = False
        Me.colBalance.OptionsFilter.AllowAutoFilter = False
        Me.colBalance.OptionsFilter.AllowFilter = False
        Me.colBalance.Visible = True
        Me.colBalance.VisibleIndex = 1
        Me.colBalance.Width = 60
        '
        'GridInvoiceReport
        '
        Me.GridInvoiceReport.DataSource = Me.BSInvoices
        Me.GridInvoiceReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridInvoiceReport.Location = New System.Drawing.Point(0, 0)
        Me.GridInvoiceReport.MainView = Me.GridViewInvoices
        Me.GridInvoiceReport.Name = "GridInvoiceReport"
        Me.GridInvoiceReport.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.GridLookUpInvoiceCategory, Me.GridLookUpInvoiceContactID, Me.RepositoryItemMemoExEdit1, Me.RepositoryItemTextEdit1_60, Me.RepositoryItemTextEdit1_20, Me.RepositoryItemTextEdit1_Dec, Me.RepositoryItemCheckEdit1, Me.RepositoryItemTextEdit1_50, Me.txt55, Me.RepositoryItemCheckEdit3})
        Me.GridInvoiceReport.Size = New System.Drawing.Size(1009, 307)
        Me.GridInvoiceReport.TabIndex = 1
        Me.GridInvoiceReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewInvoices, Me.GridViewAssetReport})
        '
        'GridViewInvoices
        '
        Me.GridViewInvoices.ColumnPanelRowHeight = 2
        Me.GridViewInvoices.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn20, Me.colDateInvoiceReceived, Me.colDateInvoicePaid, Me.colCategoryID, Me.GridColumn2, Me.colInvoiceNumber, Me.colAmount, Me.colPaymentMethod, Me.colCheckNumber, Me.colComments, Me.colContactID, Me.Img, Me.GridImageURL, Me.GridColumn1, Me.GridColumn18, Me.GridColumn19, Me.GridColumn30, Me.GridColumn36, Me.colInOwnerAccount, Me.colVoid, Me.colInvoiceRowID})
        Me.GridViewInvoices.CustomizationFormBounds = New System.Drawing.Rectangle(1561, 813, 216, 199)
        StyleFormatCondition1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout)
        StyleFormatCondition1.Appearance.Options.UseFont = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.colVoid
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = True
        Me.GridViewInvoices.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridViewInvoices.GridControl = Me.GridInvoiceReport
        Me.GridViewInvoices.GroupCount = 1
        Me.GridViewInvoices.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", Nothing, "")})
        Me.GridViewInvoices.Name = "GridViewInvoices"
        Me.GridViewInvoices.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewInvoices.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewInvoices.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDownFocused
        Me.GridViewInvoices.OptionsLayout.Columns.StoreAllOptions = True
        Me.GridViewInvoices.OptionsLayout.Columns.StoreAppearance = True
        Me.GridViewInvoices.OptionsLayout.LayoutVersion = "14.003"
        Me.GridViewInvoices.OptionsSelection.MultiSelect = True
        Me.GridViewInvoices.OptionsView.AutoCalcPreviewLineCount = True
        Me.GridViewInvoices.OptionsView.ColumnAutoWidth = False
        Me.GridViewInvoices.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewInvoices.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewInvoices.OptionsView.ShowAutoFilterRow = True
        Me.GridViewInvoices.OptionsView.ShowFooter = True
        Me.GridViewInvoices.OptionsView.ShowGroupedColumns = True
        Me.GridViewInvoices.OptionsView.ShowPreview = True
        Me.GridViewInvoices.PreviewFieldName = "Comments"
        Me.GridViewInvoices.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn20, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDateInvoiceReceived, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Property"
        Me.GridColumn20.ColumnEdit = Me.RepositoryItemTextEdit1_20
        Me.GridColumn20.CustomizationCaption = "Property Name"
        Me.GridColumn20.FieldName = "MCPropertyName"
        Me.GridColumn20.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 0
        Me.GridColumn20.Width = 111
        '
        'RepositoryItemTextEdit1_20
        '
        Me.RepositoryItemTextEdit1_20.AutoHeight = False
        Me.RepositoryItemTextEdit1_20.MaxLength = 25
        Me.RepositoryItemTextEdit1_20.Name = "RepositoryItemTextEdit1_20"
        '
        'colDateInvoiceReceived
        '
        Me.colDateInvoiceReceived.Caption = "Bill Received"
        Me.colDateInvoiceReceived.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colDateInvoiceReceived.CustomizationCaption = "Date Bill Received"
        Me.colDateInvoiceReceived.FieldName = "DateInvoiceReceived"
        Me.colDateInvoiceReceived.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth
        Me.colDateInvoiceReceived.Name = "colDateInvoiceReceived"
        Me.colDateInvoiceReceived.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateAlt
        Me.colDateInvoiceReceived.Visible = True
        Me.colDateInvoiceReceived.VisibleIndex = 1
        Me.colDateInvoiceReceived.Width = 127
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'colDateInvoicePaid
        '
        Me.colDateInvoicePaid.Caption = "Invoice Paid"
        Me.colDateInvoicePaid.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colDateInvoicePaid.CustomizationCaption = "Date Invoice Paid"
        Me.colDateInvoicePaid.FieldName = "DateInvoicePaid"
        Me.colDateInvoicePaid.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth
        Me.colDateInvoicePaid.Name = "colDateInvoicePaid"
        Me.colDateInvoicePaid.Width = 113
        '
        'colCategoryID
        '
        Me.colCategoryID.Caption = "Category"
        Me.colCategoryID.ColumnEdit = Me.GridLookUpInvoiceCategory
        Me.colCategoryID.CustomizationCaption = "Category"
        Me.colCategoryID.FieldName = "CategoryID"
        Me.colCategoryID.Name = "colCategoryID"
        Me.colCategoryID.Visible = True
        Me.colCategoryID.VisibleIndex = 3
        Me.colCategoryID.Width = 114
        '
        'GridLookUpInvoiceCategory
        '
        Me.GridLookUpInvoiceCategory.AutoHeight = False
        Me.GridLookUpInvoiceCategory.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpInvoiceCategory.DisplayMember = "Category"
        Me.GridLookUpInvoiceCategory.Name = "GridLookUpInvoiceCategory"
        Me.GridLookUpInvoiceCategory.NullText = "<Select Category>"
        Me.GridLookUpInvoiceCategory.ValueMember = "ID"
        Me.GridLookUpInvoiceCategory.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn34, Me.GridColumn35})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn34, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Category"
        Me.GridColumn34.FieldName = "Category"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 0
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "ID"
        Me.GridColumn35.FieldName = "ID"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Item"
        Me.GridColumn2.ColumnEdit = Me.RepositoryItemTextEdit1_60
        Me.GridColumn2.CustomizationCaption = "Item"
        Me.GridColumn2.FieldName = "Item"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Width = 183
        '
        'RepositoryItemTextEdit1_60
        '
        Me.RepositoryItemTextEdit1_60.AutoHeight = False
        Me.RepositoryItemTextEdit1_60.MaxLength = 60
        Me.RepositoryItemTextEdit1_60.Name = "RepositoryItemTextEdit1_60"
        '
        'colInvoiceNumber
        '
        Me.colInvoiceNumber.Caption = "Invoice #"
        Me.colInvoiceNumber.ColumnEdit = Me.txt55
        Me.colInvoiceNumber.CustomizationCaption = "Invoice #"
        Me.colInvoiceNumber.FieldName = "InvoiceNumber"
        Me.colInvoiceNumber.Name = "colInvoiceNumber"
        Me.colInvoiceNumber.Visible = True
        Me.colInvoiceNumber.VisibleIndex = 4
        Me.colInvoiceNumber.Width = 104
        '
        'txt55
        '
        Me.txt55.AutoHeight = False
        Me.txt55.MaxLength = 55
        Me.txt55.Name = "txt55"
        '
        'colAmount
        '
        Me.colAmount.Caption = "Amount"
        Me.colAmount.ColumnEdit = Me.RepositoryItemTextEdit1_Dec
        Me.colAmount.CustomizationCaption = "Amount"
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", "SUM={0:#.##}")})
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 6
        Me.colAmount.Width = 83
        '
        'RepositoryItemTextEdit1_Dec
        '
        Me.RepositoryItemTextEdit1_Dec.AutoHeight = False
        Me.RepositoryItemTextEdit1_Dec.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit1_Dec.Name = "RepositoryItemTextEdit1_Dec"
        '
        'colPaymentMethod
        '
        Me.colPaymentMethod.Caption = "Payment Method"
        Me.colPaymentMethod.ColumnEdit = Me.RepositoryItemTextEdit1_20
        Me.colPaymentMethod.CustomizationCaption = "Payment Method"
        Me.colPaymentMethod.FieldName = "PaymentMethod"
        Me.colPaymentMethod.Name = "colPaymentMethod"
        Me.colPaymentMethod.Width = 63
        '
        'colCheckNumber
        '
        Me.colCheckNumber.Caption = "Check #"
        Me.colCheckNumber.ColumnEdit = Me.RepositoryItemTextEdit1_20
        Me.colCheckNumber.CustomizationCaption = "Check #"
        Me.colCheckNumber.FieldName = "CheckNumber2"
        Me.colCheckNumber.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colCheckNumber.Name = "colCheckNumber"
        Me.colCheckNumber.Visible = True
        Me.colCheckNumber.VisibleIndex = 2
        Me.colCheckNumber.Width = 63
        '
        'colComments
        '
        Me.colComments.AppearanceHeader.Options.UseTextOptions = True
        Me.colComments.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colComments.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.colComments.FieldName = "Comments"
        Me.colComments.Name = "colComments"
        Me.colComments.OptionsColumn.FixedWidth = True
        Me.colComments.Visible = True
        Me.colComments.VisibleIndex = 7
        Me.colComments.Width = 70
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'colContactID
        '
        Me.colContactID.Caption = "Contact"
        Me.colContactID.ColumnEdit = Me.GridLookUpInvoiceContactID
        Me.colContactID.CustomizationCaption = "Contact"
        Me.colContactID.FieldName = "ContactID"
        Me.colContactID.Name = "colContactID"
        Me.colContactID.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colContactID.Visible = True
        Me.colContactID.VisibleIndex = 8
        Me.colContactID.Width = 155
        '
        'GridLookUpInvoiceContactID
        '
        Me.GridLookUpInvoiceContactID.AutoHeight = False
        Me.GridLookUpInvoiceContactID.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpInvoiceContactID.DisplayMember = "FileAs"
        Me.GridLookUpInvoiceContactID.Name = "GridLookUpInvoiceContactID"
        Me.GridLookUpInvoiceContactID.NullText = "<Select Contact>"
        Me.GridLookUpInvoiceContactID.ValueMember = "ID"
        Me.GridLookUpInvoiceContactID.View = Me.GridView2
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn32, Me.GridColumn33})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowColumnHeaders = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn32, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Contact"
        Me.GridColumn32.FieldName = "FileAs"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 0
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "GridColumn33"
        Me.GridColumn33.FieldName = "CheckPayable"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.OptionsColumn.ShowInCustomizationForm = False
        '
        'Img
        '
        Me.Img.AppearanceHeader.Options.UseTextOptions = True
        Me.Img.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Img.Caption = "Scan"
        Me.Img.CustomizationCaption = "Has Scan?"
        Me.Img.FieldName = "Img"
        Me.Img.Name = "Img"
        Me.Img.OptionsColumn.AllowEdit = False
        Me.Img.OptionsColumn.AllowFocus = False
        Me.Img.OptionsColumn.FixedWidth = True
        Me.Img.UnboundExpression = "Iif([ImageURL] == '',0  ,-1 )"
        Me.Img.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.Img.Visible = True
        Me.Img.VisibleIndex = 10
        Me.Img.Width = 60
        '
        'GridImageURL
        '
        Me.GridImageURL.Caption = "ImageURL"
        Me.GridImageURL.FieldName = "ImageURL"
        Me.GridImageURL.Name = "GridImageURL"
        Me.GridImageURL.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "Warranty"
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn1.CustomizationCaption = "Has Warranty?"
        Me.GridColumn1.FieldName = "IncludeWarrantyDetails"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.FixedWidth = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 9
        Me.GridColumn1.Width = 77
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'GridColumn18
        '
        Me.GridColumn18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.Caption = "Paid?"
        Me.GridColumn18.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn18.CustomizationCaption = "Invoice paid?"
        Me.GridColumn18.FieldName = "InvoicePaid"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.FixedWidth = True
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 12
        Me.GridColumn18.Width = 50
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Payment Due"
        Me.GridColumn19.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn19.CustomizationCaption = "Date Payment Due"
        Me.GridColumn19.FieldName = "DateInvoicePaymentDue"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 13
        Me.GridColumn19.Width = 99
        '
        'GridColumn30
        '
        Me.GridColumn30.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn30.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn30.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumn30.Caption = "Allow Owner to View Invoice?"
        Me.GridColumn30.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn30.CustomizationCaption = "Amount"
        Me.GridColumn30.FieldName = "AllowOwnerToViewInvoice"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 11
        Me.GridColumn30.Width = 172
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "A/C Number"
        Me.GridColumn36.ColumnEdit = Me.RepositoryItemTextEdit1_20
        Me.GridColumn36.FieldName = "AccountReferenceNumber"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 5
        Me.GridColumn36.Width = 111
        '
        'colInOwnerAccount
        '
        Me.colInOwnerAccount.Caption = "In Owner Account?"
        Me.colInOwnerAccount.FieldName = "InOwnerAccount"
        Me.colInOwnerAccount.Name = "colInOwnerAccount"
        Me.colInOwnerAccount.OptionsColumn.AllowEdit = False
        '
        'colInvoiceRowID
        '
        Me.colInvoiceRowID.Caption = "ID"
        Me.colInvoiceRowID.FieldName = "ID"
        Me.colInvoiceRowID.Name = "colInvoiceRowID"
        '
        'RepositoryItemTextEdit1_50
        '
        Me.RepositoryItemTextEdit1_50.AutoHeight = False
        Me.RepositoryItemTextEdit1_50.MaxLength = 50
        Me.RepositoryItemTextEdit1_50.Name = "RepositoryItemTextEdit1_50"
        '
        'GridViewAssetReport
        '
        Me.GridViewAssetReport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn16, Me.GridColumn17, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn29, Me.GridColumn31})
        Me.GridViewAssetReport.CustomizationFormBounds = New System.Drawing.Rectangle(1561, 813, 216, 199)
        Me.GridViewAssetReport.GridControl = Me.GridInvoiceReport
        Me.GridViewAssetReport.GroupCount = 1
        Me.GridViewAssetReport.Name = "GridViewAssetReport"
        Me.GridViewAssetReport.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewAssetReport.OptionsLayout.Columns.AddNewColumns = False
        Me.GridViewAssetReport.OptionsLayout.Columns.RemoveOldColumns = False
        Me.GridViewAssetReport.OptionsLayout.Columns.StoreAllOptions = True
        Me.GridViewAssetReport.OptionsLayout.Columns.StoreAppearance = True
        Me.GridViewAssetReport.OptionsView.AutoCalcPreviewLineCount = True
        Me.GridViewAssetReport.OptionsView.ColumnAutoWidth = False
        Me.GridViewAssetReport.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewAssetReport.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewAssetReport.OptionsView.ShowAutoFilterRow = True
        Me.GridViewAssetReport.OptionsView.ShowGroupedColumns = True
        Me.GridViewAssetReport.OptionsView.ShowPreview = True
        Me.GridViewAssetReport.PreviewFieldName = "Comments"
        Me.GridViewAssetReport.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn31, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Item Purchased"
        Me.GridColumn3.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn3.CustomizationCaption = "Date Item Purchased"
        Me.GridColumn3.FieldName = "DateInvoiceReceived"
        Me.GridColumn3.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 138
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Invoice Paid"
        Me.GridColumn4.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn4.CustomizationCaption = "Date Invoice Paid"
        Me.GridColumn4.FieldName = "DateInvoicePaid"
        Me.GridColumn4.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Width = 113
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Category"
        Me.GridColumn5.ColumnEdit = Me.GridLookUpInvoiceCategory
        Me.GridColumn5.CustomizationCaption = "Category"
        Me.GridColumn5.FieldName = "CategoryID"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Width = 106
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Item"
        Me.GridColumn6.ColumnEdit = Me.RepositoryItemTextEdit1_60
        Me.GridColumn6.CustomizationCaption = "Item"
        Me.GridColumn6.FieldName = "Item"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 2
        Me.GridColumn6.Width = 199
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Invoice #"
        Me.GridColumn7.ColumnEdit = Me.RepositoryItemTextEdit1_20
        Me.GridColumn7.CustomizationCaption = "Invoice #"
        Me.GridColumn7.FieldName = "InvoiceNumber"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Width = 85
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Amount"
        Me.GridColumn8.ColumnEdit = Me.RepositoryItemTextEdit1_Dec
        Me.GridColumn8.CustomizationCaption = "Amount"
        Me.GridColumn8.FieldName = "Amount"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 3
        Me.GridColumn8.Width = 89
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Warranty Expires"
        Me.GridColumn16.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn16.CustomizationCaption = "Warranty Expiry Date"
        Me.GridColumn16.FieldName = "WarrantyExpiryDate"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 6
        Me.GridColumn16.Width = 113
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Serial #"
        Me.GridColumn17.ColumnEdit = Me.RepositoryItemTextEdit1_50
        Me.GridColumn17.CustomizationCaption = "Serial #"
        Me.GridColumn17.FieldName = "ItemSerialNumber"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 7
        Me.GridColumn17.Width = 119
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Payment Method"
        Me.GridColumn9.ColumnEdit = Me.RepositoryItemTextEdit1_20
        Me.GridColumn9.CustomizationCaption = "Payment Method"
        Me.GridColumn9.FieldName = "PaymentMethod"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Width = 63
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Check #"
        Me.GridColumn10.ColumnEdit = Me.RepositoryItemTextEdit1_Dec
        Me.GridColumn10.CustomizationCaption = "Check #"
        Me.GridColumn10.FieldName = "CheckNumber"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Width = 63
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn11.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.GridColumn11.FieldName = "Comments"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.FixedWidth = True
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 4
        Me.GridColumn11.Width = 70
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Contact"
        Me.GridColumn12.ColumnEdit = Me.GridLookUpInvoiceContactID
        Me.GridColumn12.CustomizationCaption = "Contact"
        Me.GridColumn12.FieldName = "ContactID"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 5
        Me.GridColumn12.Width = 149
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn13.Caption = "Scan"
        Me.GridColumn13.CustomizationCaption = "Has Scan?"
        Me.GridColumn13.FieldName = "Img"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsColumn.AllowFocus = False
        Me.GridColumn13.OptionsColumn.FixedWidth = True
        Me.GridColumn13.UnboundExpression = "Iif([ImageURL] == '',0  ,-1 )"
        Me.GridColumn13.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 9
        Me.GridColumn13.Width = 60
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "ImageURL"
        Me.GridColumn14.FieldName = "ImageURL"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn15
        '
        Me.GridColumn15.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn15.Caption = "Warranty"
        Me.GridColumn15.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn15.CustomizationCaption = "Has Warranty?"
        Me.GridColumn15.FieldName = "IncludeWarrantyDetails"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.FixedWidth = True
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 8
        Me.GridColumn15.Width = 60
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "GridColumn29"
        Me.GridColumn29.FieldName = "InvoicePaid"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Property"
        Me.GridColumn31.FieldName = "MCPropertyName"
        Me.GridColumn31.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 0
        Me.GridColumn31.Width = 103
        '
        'pnlInvoiceReportToolBar
        '
        Me.pnlInvoiceReportToolBar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlInvoiceReportToolBar.Controls.Add(Me.XtraTabControl1)
        Me.pnlInvoiceReportToolBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlInvoiceReportToolBar.Location = New System.Drawing.Point(0, 670)
        Me.pnlInvoiceReportToolBar.Name = "pnlInvoiceReportToolBar"
        Me.pnlInvoiceReportToolBar.Size = New System.Drawing.Size(1009, 117)
        Me.pnlInvoiceReportToolBar.TabIndex = 0
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Horizontal
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tbFilter
        Me.XtraTabControl1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.XtraTabControl1.Size = New System.Drawing.Size(1009, 117)
        Me.XtraTabControl1.TabIndex = 19
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbInvoice, Me.tbFilter, Me.tbView, Me.tbScan, Me.tbPayCheck, Me.tbOwnerAccount, Me.tbTools})
        '
        'tbFilter
        '
        Me.tbFilter.Controls.Add(Me.btnRefresh)
        Me.tbFilter.Controls.Add(Me.LabelControl1)
        Me.tbFilter.Controls.Add(Me.ckViewLatestBatchOnly)
        Me.tbFilter.Controls.Add(Me.LabelControl2)
        Me.tbFilter.Controls.Add(Me.radAllProperties)
        Me.tbFilter.Controls.Add(Me.dteTo)
        Me.tbFilter.Controls.Add(Me.dteFrom)
        Me.tbFilter.Image = CType(resources.GetObject("tbFilter.Image"), System.Drawing.Image)
        Me.tbFilter.Name = "tbFilter"
        Me.tbFilter.Size = New System.Drawing.Size(1003, 86)
        Me.tbFilter.Text = "Filter"
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(446, 16)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(67, 24)
        Me.btnRefresh.TabIndex = 11
        Me.btnRefresh.Text = "Refresh"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(16, 23)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl1.TabIndex = 7
        Me.LabelControl1.Text = "From"
        '
        'ckViewLatestBatchOnly
        '
        Me.ckViewLatestBatchOnly.Location = New System.Drawing.Point(227, 45)
        Me.ckViewLatestBatchOnly.Name = "ckViewLatestBatchOnly"
        Me.ckViewLatestBatchOnly.Properties.Caption = "View latest batch only"
        Me.ckViewLatestBatchOnly.Size = New System.Drawing.Size(132, 19)
        Me.ckViewLatestBatchOnly.TabIndex = 13
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(17, 47)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(12, 13)
        Me.LabelControl2.TabIndex = 8
        Me.LabelControl2.Text = "To"
        '
        'radAllProperties
        '
        Me.radAllProperties.EditValue = 0
        Me.radAllProperties.Location = New System.Drawing.Point(229, 16)
        Me.radAllProperties.Name = "radAllProperties"
        Me.radAllProperties.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Selected"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "All Properties")})
        Me.radAllProperties.Size = New System.Drawing.Size(192, 25)
        Me.radAllProperties.TabIndex = 12
        '
        'dteTo
        '
        Me.dteTo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "InvoiceToDate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dteTo.EditValue = New Date(2012, 12, 31, 0, 0, 0, 0)
        Me.dteTo.Location = New System.Drawing.Point(52, 44)
        Me.dteTo.Name = "dteTo"
        Me.dteTo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteTo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteTo.Size = New System.Drawing.Size(156, 20)
        Me.dteTo.TabIndex = 10
        '
        'dteFrom
        '
        Me.dteFrom.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "InvoiceFromDate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dteFrom.EditValue = New Date(2009, 9, 1, 0, 0, 0, 0)
        Me.dteFrom.Location = New System.Drawing.Point(52, 19)
        Me.dteFrom.Name = "dteFrom"
        Me.dteFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteFrom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteFrom.Size = New System.Drawing.Size(156, 20)
        Me.dteFrom.TabIndex = 9
        '
        'tbInvoice
        '
        Me.tbInvoice.Controls.Add(Me.btnAddBatch)
        Me.tbInvoice.Controls.Add(Me.btnAddInvoice)
        Me.tbInvoice.Controls.Add(Me.btnDeleteInvoice)
        Me.tbInvoice.Image = CType(resources.GetObject("tbInvoice.Image"), System.Drawing.Image)
        Me.tbInvoice.Name = "tbInvoice"
        Me.tbInvoice.Size = New System.Drawing.Size(1003, 86)
        Me.tbInvoice.Text = "Add / Delete"
        '
        'btnAddBatch
        '
        Me.btnAddBatch.Image = CType(resources.GetObject("btnAddBatch.Image"), System.Drawing.Image)
        Me.btnAddBatch.Location = New System.Drawing.Point(38, 44)
        Me.btnAddBatch.Name = "btnAddBatch"
        Me.btnAddBatch.Size = New System.Drawing.Size(84, 22)
        Me.btnAddBatch.TabIndex = 4
        Me.btnAddBatch.Text = "Add Batch"
        '
        'btnAddInvoice
        '
        Me.btnAddInvoice.Image = CType(resources.GetObject("btnAddInvoice.Image"), System.Drawing.Image)
        Me.btnAddInvoice.Location = New System.Drawing.Point(38, 16)
        Me.btnAddInvoice.Name = "btnAddInvoice"
        Me.btnAddInvoice.Size = New System.Drawing.Size(84, 22)
        Me.btnAddInvoice.TabIndex = 3
        Me.btnAddInvoice.Text = "Add"
        '
        'btnDeleteInvoice
        '
        Me.btnDeleteInvoice.Image = CType(resources.GetObject("btnDeleteInvoice.Image"), System.Drawing.Image)
        Me.btnDeleteInvoice.Location = New System.Drawing.Point(167, 44)
        Me.btnDeleteInvoice.Name = "btnDeleteInvoice"
        Me.btnDeleteInvoice.Size = New System.Drawing.Size(84, 22)
        Me.btnDeleteInvoice.TabIndex = 2
        Me.btnDeleteInvoice.Text = "Delete"
        '
        'tbView
        '
        Me.tbView.Controls.Add(Me.btnPrint)
        Me.tbView.Controls.Add(Me.btnResetView)
        Me.tbView.Controls.Add(Me.radSelectView)
        Me.tbView.Image = CType(resources.GetObject("tbView.Image"), System.Drawing.Image)
        Me.tbView.Name = "tbView"
        Me.tbView.Size = New System.Drawing.Size(1003, 86)
        Me.tbView.Text = "View"
        '
        'btnPrint
        '
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(196, 48)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(69, 24)
        Me.btnPrint.TabIndex = 12
        Me.btnPrint.Text = "Print"
        '
        'btnResetView
        '
        Me.btnResetView.Image = CType(resources.GetObject("btnResetView.Image"), System.Drawing.Image)
        Me.btnResetView.Location = New System.Drawing.Point(110, 48)
        Me.btnResetView.Name = "btnResetView"
        Me.btnResetView.Size = New System.Drawing.Size(69, 24)
        ToolTipTitleItem5.Text = "Reset View"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click here to reset the grid layout to default settings"
        SuperToolTip1.Items.Add(ToolTipTitleItem5)
        SuperToolTip1.Items.Add(ToolTipItem4)
        Me.btnResetView.SuperTip = SuperToolTip1
        Me.btnResetView.TabIndex = 7
        Me.btnResetView.Text = "Reset"
        '
        'radSelectView
        '
        Me.radSelectView.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "InvoiceView", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.radSelectView.EditValue = -1
        Me.radSelectView.Location = New System.Drawing.Point(33, 16)
        Me.radSelectView.Name = "radSelectView"
        Me.radSelectView.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Bills"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Assets")})
        Me.radSelectView.Size = New System.Drawing.Size(71, 56)
        Me.radSelectView.TabIndex = 6
        '
        'tbScan
        '
        Me.tbScan.Controls.Add(Me.btnViewInvoice)
        Me.tbScan.Controls.Add(Me.btnScanInvoice)
        Me.tbScan.Controls.Add(Me.btnDeleteScan)
        Me.tbScan.Image = CType(resources.GetObject("tbScan.Image"), System.Drawing.Image)
        Me.tbScan.Name = "tbScan"
        Me.tbScan.Size = New System.Drawing.Size(1003, 86)
        Me.tbScan.Text = "Scan"
        '
        'btnViewInvoice
        '
        Me.btnViewInvoice.Image = CType(resources.GetObject("btnViewInvoice.Image"), System.Drawing.Image)
        Me.btnViewInvoice.Location = New System.Drawing.Point(107, 43)
        Me.btnViewInvoice.Name = "btnViewInvoice"
        Me.btnViewInvoice.Size = New System.Drawing.Size(71, 23)
        ToolTipTitleItem6.Text = "View Attahced Image"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "This views any image (invoice / receipt) that has been attached to this invoice."
        SuperToolTip2.Items.Add(ToolTipTitleItem6)
        SuperToolTip2.Items.Add(ToolTipItem5)
        Me.btnViewInvoice.SuperTip = SuperToolTip2
        Me.btnViewInvoice.TabIndex = 1
        Me.btnViewInvoice.Text = "View"
        '
        'btnScanInvoice
        '
        Me.btnScanInvoice.Image = CType(resources.GetObject("btnScanInvoice.Image"), System.Drawing.Image)
        Me.btnScanInvoice.Location = New System.Drawing.Point(16, 16)
        Me.btnScanInvoice.Name = "btnScanInvoice"
        Me.btnScanInvoice.Size = New System.Drawing.Size(71, 21)
        ToolTipTitleItem10.Text = "Attach Scanned Image"
        ToolTipItem7.LeftIndent = 6
        SuperToolTip3.Items.Add(ToolTipTitleItem10)
        SuperToolTip3.Items.Add(ToolTipItem7)
        Me.btnScanInvoice.SuperTip = SuperToolTip3
        Me.btnScanInvoice.TabIndex = 0
        Me.btnScanInvoice.Text = "Attach"
        '
        'btnDeleteScan
        '
        Me.btnDeleteScan.Image = CType(resources.GetObject("btnDeleteScan.Image"), System.Drawing.Image)
        Me.btnDeleteScan.Location = New System.Drawing.Point(16, 43)
        Me.btnDeleteScan.Name = "btnDeleteScan"
        Me.btnDeleteScan.Size = New System.Drawing.Size(70, 23)
        ToolTipTitleItem9.Text = "Remove Attached Image"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "This removes the attached image but does not delete the invoice from the database" & _
    "."
        SuperToolTip4.Items.Add(ToolTipTitleItem9)
        SuperToolTip4.Items.Add(ToolTipItem9)
        Me.btnDeleteScan.SuperTip = SuperToolTip4
        Me.btnDeleteScan.TabIndex = 4
        Me.btnDeleteScan.Text = "Remove"
        '
        'tbPayCheck
        '
        Me.tbPayCheck.Controls.Add(Me.cmbCheckType)
        Me.tbPayCheck.Controls.Add(Me.LabelControl3)
        Me.tbPayCheck.Controls.Add(Me.LabelControl21)
        Me.tbPayCheck.Controls.Add(Me.txtPayeeAddress)
        Me.tbPayCheck.Controls.Add(Me.LabelControl20)
        Me.tbPayCheck.Controls.Add(Me.lblSelectedBillsCount)
        Me.tbPayCheck.Controls.Add(Me.txtVOffset)
        Me.tbPayCheck.Controls.Add(Me.lblTotal)
        Me.tbPayCheck.Controls.Add(Me.LabelControl19)
        Me.tbPayCheck.Controls.Add(Me.lblSelectedBillsTotal)
        Me.tbPayCheck.Controls.Add(Me.radCheckInvOrAcc)
        Me.tbPayCheck.Controls.Add(Me.LabelControl5)
        Me.tbPayCheck.Controls.Add(Me.txtMemo)
        Me.tbPayCheck.Controls.Add(Me.txtCheckPayableTo)
        Me.tbPayCheck.Controls.Add(Me.LabelControl4)
        Me.tbPayCheck.Controls.Add(Me.LabelControl11)
        Me.tbPayCheck.Controls.Add(Me.lblSelectionError)
        Me.tbPayCheck.Controls.Add(Me.txtCheckNumber)
        Me.tbPayCheck.Controls.Add(Me.btnPrintCheck)
        Me.tbPayCheck.Controls.Add(Me.ckPrintCheckNumber)
        Me.tbPayCheck.Image = CType(resources.GetObject("tbPayCheck.Image"), System.Drawing.Image)
        Me.tbPayCheck.Name = "tbPayCheck"
        Me.tbPayCheck.Size = New System.Drawing.Size(1003, 86)
        Me.tbPayCheck.Text = "Pay Bills by Check"
        '
        'cmbCheckType
        '
        Me.cmbCheckType.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "PrintCheckType", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbCheckType.EditValue = My.MySettings.Default.PrintCheckType
        Me.cmbCheckType.Location = New System.Drawing.Point(724, 26)
        Me.cmbCheckType.Name = "cmbCheckType"
        Me.cmbCheckType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCheckType.Properties.DropDownRows = 3
        Me.cmbCheckType.Properties.Items.AddRange(New Object() {"QuickBooks", "Alternate"})
        Me.cmbCheckType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCheckType.Size = New System.Drawing.Size(87, 20)
        Me.cmbCheckType.TabIndex = 36
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(13, 7)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Unpaid Bills Selected:"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(688, 30)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl21.TabIndex = 35
        Me.LabelControl21.Text = "Type"
        '
        'txtPayeeAddress
        '
        Me.txtPayeeAddress.Location = New System.Drawing.Point(627, 26)
        Me.txtPayeeAddress.Name = "txtPayeeAddress"
        Me.txtPayeeAddress.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPayeeAddress.Size = New System.Drawing.Size(48, 20)
        Me.txtPayeeAddress.TabIndex = 33
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(577, 30)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl20.TabIndex = 34
        Me.LabelControl20.Text = "Address"
        '
        'lblSelectedBillsCount
        '
        Me.lblSelectedBillsCount.Location = New System.Drawing.Point(131, 7)
        Me.lblSelectedBillsCount.Name = "lblSelectedBillsCount"
        Me.lblSelectedBillsCount.Size = New System.Drawing.Size(6, 13)
        Me.lblSelectedBillsCount.TabIndex = 1
        Me.lblSelectedBillsCount.Text = "0"
        '
        'txtVOffset
        '
        Me.txtVOffset.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "CheckPrintingVOffset", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtVOffset.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtVOffset.Location = New System.Drawing.Point(628, 58)
        Me.txtVOffset.Name = "txtVOffset"
        Me.txtVOffset.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtVOffset.Properties.EditFormat.FormatString = "000"
        Me.txtVOffset.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtVOffset.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtVOffset.Size = New System.Drawing.Size(47, 20)
        ToolTipTitleItem1.Text = "Veritcal Offset"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "To move the printed content of the check down for better vertical alignment, ente" & _
    "r a number in millimeters"
        SuperToolTip5.Items.Add(ToolTipTitleItem1)
        SuperToolTip5.Items.Add(ToolTipItem6)
        Me.txtVOffset.SuperTip = SuperToolTip5
        Me.txtVOffset.TabIndex = 32
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(172, 7)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(28, 13)
        Me.lblTotal.TabIndex = 2
        Me.lblTotal.Text = "Total:"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(577, 61)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl19.TabIndex = 31
        Me.LabelControl19.Text = "V-Offset"
        '
        'lblSelectedBillsTotal
        '
        Me.lblSelectedBillsTotal.Location = New System.Drawing.Point(220, 7)
        Me.lblSelectedBillsTotal.Name = "lblSelectedBillsTotal"
        Me.lblSelectedBillsTotal.Size = New System.Drawing.Size(6, 13)
        Me.lblSelectedBillsTotal.TabIndex = 3
        Me.lblSelectedBillsTotal.Text = "0"
        '
        'radCheckInvOrAcc
        '
        Me.radCheckInvOrAcc.EditValue = CType(1, Short)
        Me.radCheckInvOrAcc.Location = New System.Drawing.Point(70, 55)
        Me.radCheckInvOrAcc.Name = "radCheckInvOrAcc"
        Me.radCheckInvOrAcc.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "Show Invoice #"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), "Show Account #")})
        Me.radCheckInvOrAcc.Size = New System.Drawing.Size(228, 25)
        Me.radCheckInvOrAcc.TabIndex = 30
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(13, 30)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl5.TabIndex = 17
        Me.LabelControl5.Text = "Payable to"
        '
        'txtMemo
        '
        Me.txtMemo.Location = New System.Drawing.Point(363, 58)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Properties.MaxLength = 100
        Me.txtMemo.Size = New System.Drawing.Size(194, 20)
        ToolTipTitleItem2.Text = "Payable To"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "This is the name that the check will be payable to (if selected). "
        SuperToolTip6.Items.Add(ToolTipTitleItem2)
        SuperToolTip6.Items.Add(ToolTipItem1)
        Me.txtMemo.SuperTip = SuperToolTip6
        Me.txtMemo.TabIndex = 21
        '
        'txtCheckPayableTo
        '
        Me.txtCheckPayableTo.Location = New System.Drawing.Point(70, 27)
        Me.txtCheckPayableTo.Name = "txtCheckPayableTo"
        Me.txtCheckPayableTo.Size = New System.Drawing.Size(228, 20)
        ToolTipTitleItem16.Text = "Payable To"
        ToolTipItem72.LeftIndent = 6
        ToolTipItem72.Text = "This is the name that the check will be payable to (if selected). "
        SuperToolTip19.Items.Add(ToolTipTitleItem16)
        SuperToolTip19.Items.Add(ToolTipItem72)
        Me.txtCheckPayableTo.SuperTip = SuperToolTip19
        Me.txtCheckPayableTo.TabIndex = 14
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(315, 61)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl4.TabIndex = 22
        Me.LabelControl4.Text = "Memo"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(315, 30)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl11.TabIndex = 15
        Me.LabelControl11.Text = "Check #"
        '
        'lblSelectionError
        '
        Me.lblSelectionError.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblSelectionError.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblSelectionError.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblSelectionError.Location = New System.Drawing.Point(271, 4)
        Me.lblSelectionError.Name = "lblSelectionError"
        Me.lblSelectionError.Size = New System.Drawing.Size(335, 20)
        Me.lblSelectionError.TabIndex = 20
        Me.lblSelectionError.Text = "Only bills with the same contact can be selected simultaneously"
        Me.lblSelectionError.Visible = False
        '
        'txtCheckNumber
        '
        Me.txtCheckNumber.EditValue = ""
        Me.txtCheckNumber.Location = New System.Drawing.Point(363, 27)
        Me.txtCheckNumber.Name = "txtCheckNumber"
        Me.txtCheckNumber.Properties.MaxLength = 25
        Me.txtCheckNumber.Size = New System.Drawing.Size(64, 20)
        ToolTipTitleItem17.Text = "Check Number"
        ToolTipItem73.LeftIndent = 6
        ToolTipItem73.Text = "If you are printing the check, then enter the check number here. You can choose w" & _
    "hether to also print the check number on the check."
        SuperToolTip20.Items.Add(ToolTipTitleItem17)
        SuperToolTip20.Items.Add(ToolTipItem73)
        Me.txtCheckNumber.SuperTip = SuperToolTip20
        Me.txtCheckNumber.TabIndex = 16
        '
        'btnPrintCheck
        '
        Me.btnPrintCheck.Enabled = False
        Me.btnPrintCheck.Image = CType(resources.GetObject("btnPrintCheck.Image"), System.Drawing.Image)
        Me.btnPrintCheck.Location = New System.Drawing.Point(724, 55)
        Me.btnPrintCheck.Name = "btnPrintCheck"
        Me.btnPrintCheck.Size = New System.Drawing.Size(87, 23)
        Me.btnPrintCheck.TabIndex = 19
        Me.btnPrintCheck.Text = "Print Check"
        '
        'ckPrintCheckNumber
        '
        Me.ckPrintCheckNumber.EditValue = 0
        Me.ckPrintCheckNumber.Enabled = False
        Me.ckPrintCheckNumber.Location = New System.Drawing.Point(433, 27)
        Me.ckPrintCheckNumber.Name = "ckPrintCheckNumber"
        Me.ckPrintCheckNumber.Properties.Caption = "Print on check?"
        Me.ckPrintCheckNumber.Properties.ValueChecked = -1
        Me.ckPrintCheckNumber.Properties.ValueUnchecked = 0
        Me.ckPrintCheckNumber.Size = New System.Drawing.Size(100, 19)
        ToolTipTitleItem30.Text = "Print on Check?"
        ToolTipItem83.LeftIndent = 6
        ToolTipItem83.Text = "Tick here if you would like to print the check number on the check."
        SuperToolTip13.Items.Add(ToolTipTitleItem30)
        SuperToolTip13.Items.Add(ToolTipItem83)
        Me.ckPrintCheckNumber.SuperTip = SuperToolTip13
        Me.ckPrintCheckNumber.TabIndex = 18
        '
        'tbOwnerAccount
        '
        Me.tbOwnerAccount.Controls.Add(Me.LabelControl17)
        Me.tbOwnerAccount.Controls.Add(Me.dteOwnerAccountDate)
        Me.tbOwnerAccount.Controls.Add(Me.btnAddToOwnerAccount)
        Me.tbOwnerAccount.Image = CType(resources.GetObject("tbOwnerAccount.Image"), System.Drawing.Image)
        Me.tbOwnerAccount.Name = "tbOwnerAccount"
        Me.tbOwnerAccount.Size = New System.Drawing.Size(1003, 86)
        Me.tbOwnerAccount.Text = "Owner Account"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(25, 31)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl17.TabIndex = 11
        Me.LabelControl17.Text = "Statement Date"
        '
        'dteOwnerAccountDate
        '
        Me.dteOwnerAccountDate.EditValue = New Date(2009, 9, 1, 0, 0, 0, 0)
        Me.dteOwnerAccountDate.Location = New System.Drawing.Point(116, 28)
        Me.dteOwnerAccountDate.Name = "dteOwnerAccountDate"
        Me.dteOwnerAccountDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteOwnerAccountDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteOwnerAccountDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteOwnerAccountDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteOwnerAccountDate.Size = New System.Drawing.Size(104, 20)
        Me.dteOwnerAccountDate.TabIndex = 10
        '
        'btnAddToOwnerAccount
        '
        Me.btnAddToOwnerAccount.Image = CType(resources.GetObject("btnAddToOwnerAccount.Image"), System.Drawing.Image)
        Me.btnAddToOwnerAccount.Location = New System.Drawing.Point(243, 25)
        Me.btnAddToOwnerAccount.Name = "btnAddToOwnerAccount"
        Me.btnAddToOwnerAccount.Size = New System.Drawing.Size(64, 23)
        Me.btnAddToOwnerAccount.TabIndex = 0
        Me.btnAddToOwnerAccount.Text = "Add"
        '
        'tbTools
        '
        Me.tbTools.Controls.Add(Me.btnPayOwner)
        Me.tbTools.Image = CType(resources.GetObject("tbTools.Image"), System.Drawing.Image)
        Me.tbTools.Name = "tbTools"
        Me.tbTools.Size = New System.Drawing.Size(1003, 86)
        Me.tbTools.Text = "Tools"
        '
        'btnPayOwner
        '
        Me.btnPayOwner.Image = CType(resources.GetObject("btnPayOwner.Image"), System.Drawing.Image)
        Me.btnPayOwner.Location = New System.Drawing.Point(34, 47)
        Me.btnPayOwner.Name = "btnPayOwner"
        Me.btnPayOwner.Size = New System.Drawing.Size(99, 29)
        Me.btnPayOwner.TabIndex = 5
        Me.btnPayOwner.Text = "Pay Owners"
        '
        'PS1
        '
        Me.PS1.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.GridInvoiceReport
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PS1
        '
        'grpAddBatch
        '
        Me.grpAddBatch.Controls.Add(Me.GroupControl7)
        Me.grpAddBatch.Controls.Add(Me.GroupControl6)
        Me.grpAddBatch.Controls.Add(Me.GroupControl2)
        Me.grpAddBatch.Controls.Add(Me.PanelControl6)
        Me.grpAddBatch.Controls.Add(Me.PanelControl1)
        Me.grpAddBatch.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpAddBatch.Location = New System.Drawing.Point(0, 307)
        Me.grpAddBatch.Name = "grpAddBatch"
        Me.grpAddBatch.Size = New System.Drawing.Size(1009, 363)
        Me.grpAddBatch.TabIndex = 2
        Me.grpAddBatch.Text = "Add Batch"
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.gridInvoiceBatch)
        Me.GroupControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl7.Location = New System.Drawing.Point(376, 50)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(631, 199)
        Me.GroupControl7.TabIndex = 10
        Me.GroupControl7.Text = "Batch List"
        '
        'gridInvoiceBatch
        '
        Me.gridInvoiceBatch.AllowDrop = True
        Me.gridInvoiceBatch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridInvoiceBatch.Location = New System.Drawing.Point(2, 21)
        Me.gridInvoiceBatch.MainView = Me.gridViewInvoiceBatch
        Me.gridInvoiceBatch.Name = "gridInvoiceBatch"
        Me.gridInvoiceBatch.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txt20, Me.txt50, Me.txtDecimal, Me.RepositoryItemDateEdit2, Me.RepositoryItemCheckEdit2, Me.txt60, Me.tx55})
        Me.gridInvoiceBatch.Size = New System.Drawing.Size(627, 176)
        Me.gridInvoiceBatch.TabIndex = 5
        Me.gridInvoiceBatch.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridViewInvoiceBatch})
        '
        'gridViewInvoiceBatch
        '
        Me.gridViewInvoiceBatch.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPropertyID, Me.GridColumn23, Me.GridColumn24, Me.colAccountNumber, Me.GridColumn25, Me.colInvoiceReceivedDate, Me.colInvoiceDueDate, Me.GridColumn26, Me.colDescription, Me.GridColumn27, Me.GridColumn28})
        Me.gridViewInvoiceBatch.GridControl = Me.gridInvoiceBatch
        Me.gridViewInvoiceBatch.Name = "gridViewInvoiceBatch"
        Me.gridViewInvoiceBatch.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.gridViewInvoiceBatch.OptionsCustomization.AllowGroup = False
        Me.gridViewInvoiceBatch.OptionsView.ColumnAutoWidth = False
        Me.gridViewInvoiceBatch.OptionsView.EnableAppearanceOddRow = True
        Me.gridViewInvoiceBatch.OptionsView.ShowAutoFilterRow = True
        Me.gridViewInvoiceBatch.OptionsView.ShowGroupPanel = False
        '
        'colPropertyID
        '
        Me.colPropertyID.FieldName = "PropertyID"
        Me.colPropertyID.Name = "colPropertyID"
        Me.colPropertyID.OptionsColumn.AllowEdit = False
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Property"
        Me.GridColumn23.FieldName = "MCPropertyName"
        Me.GridColumn23.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 0
        Me.GridColumn23.Width = 125
        '
        'GridColumn24
        '
        Me.GridColumn24.ColumnEdit = Me.tx55
        Me.GridColumn24.FieldName = "InvoiceNumber"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 1
        Me.GridColumn24.Width = 125
        '
        'tx55
        '
        Me.tx55.AutoHeight = False
        Me.tx55.MaxLength = 55
        Me.tx55.Name = "tx55"
        '
        'colAccountNumber
        '
        Me.colAccountNumber.ColumnEdit = Me.txt50
        Me.colAccountNumber.FieldName = "AccountNumber"
        Me.colAccountNumber.Name = "colAccountNumber"
        Me.colAccountNumber.Visible = True
        Me.colAccountNumber.VisibleIndex = 2
        Me.colAccountNumber.Width = 125
        '
        'txt50
        '
        Me.txt50.AutoHeight = False
        Me.txt50.MaxLength = 50
        Me.txt50.Name = "txt50"
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Amount"
        Me.GridColumn25.ColumnEdit = Me.txtDecimal
        Me.GridColumn25.DisplayFormat.FormatString = "#.00"
        Me.GridColumn25.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn25.FieldName = "Amount"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 3
        Me.GridColumn25.Width = 63
        '
        'txtDecimal
        '
        Me.txtDecimal.AutoHeight = False
        Me.txtDecimal.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDecimal.Name = "txtDecimal"
        '
        'colInvoiceReceivedDate
        '
        Me.colInvoiceReceivedDate.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.colInvoiceReceivedDate.FieldName = "InvoiceReceivedDate"
        Me.colInvoiceReceivedDate.Name = "colInvoiceReceivedDate"
        Me.colInvoiceReceivedDate.Visible = True
        Me.colInvoiceReceivedDate.VisibleIndex = 6
        Me.colInvoiceReceivedDate.Width = 130
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'colInvoiceDueDate
        '
        Me.colInvoiceDueDate.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.colInvoiceDueDate.FieldName = "InvoiceDueDate"
        Me.colInvoiceDueDate.Name = "colInvoiceDueDate"
        Me.colInvoiceDueDate.Visible = True
        Me.colInvoiceDueDate.VisibleIndex = 7
        Me.colInvoiceDueDate.Width = 109
        '
        'GridColumn26
        '
        Me.GridColumn26.FieldName = "ContactID"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.OptionsColumn.ShowInCustomizationForm = False
        '
        'colDescription
        '
        Me.colDescription.ColumnEdit = Me.txt60
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsColumn.ShowInCustomizationForm = False
        Me.colDescription.Width = 195
        '
        'txt60
        '
        Me.txt60.AutoHeight = False
        Me.txt60.MaxLength = 60
        Me.txt60.Name = "txt60"
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Owner Account?"
        Me.GridColumn27.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn27.CustomizationCaption = "Send to Owner Account?"
        Me.GridColumn27.FieldName = "SendToOwnerAccount"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 4
        Me.GridColumn27.Width = 96
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = "Check"
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        Me.RepositoryItemCheckEdit2.ValueChecked = -1
        Me.RepositoryItemCheckEdit2.ValueUnchecked = 0
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Owner Account Date"
        Me.GridColumn28.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.GridColumn28.FieldName = "OwnerAccountStatementDate"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 5
        Me.GridColumn28.Width = 135
        '
        'txt20
        '
        Me.txt20.AutoHeight = False
        Me.txt20.MaxLength = 20
        Me.txt20.Name = "txt20"
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.btnClearBatchList)
        Me.GroupControl6.Controls.Add(Me.btnMoveAllToVendorList)
        Me.GroupControl6.Controls.Add(Me.dteDefaultSendToEscrow)
        Me.GroupControl6.Controls.Add(Me.btnMoveToVendorList)
        Me.GroupControl6.Controls.Add(Me.LabelControl7)
        Me.GroupControl6.Controls.Add(Me.txtDefaultAmount)
        Me.GroupControl6.Controls.Add(Me.ckDefaultApplyToEscrow)
        Me.GroupControl6.Controls.Add(Me.LabelControl12)
        Me.GroupControl6.Controls.Add(Me.dteDefaultInvoiceReceived)
        Me.GroupControl6.Controls.Add(Me.txtDefaultInvoiceNumber)
        Me.GroupControl6.Controls.Add(Me.LabelControl13)
        Me.GroupControl6.Controls.Add(Me.LabelControl10)
        Me.GroupControl6.Controls.Add(Me.LabelControl8)
        Me.GroupControl6.Controls.Add(Me.txtDefaultAccountNumber)
        Me.GroupControl6.Controls.Add(Me.LabelControl9)
        Me.GroupControl6.Controls.Add(Me.dteDefaultInvoiceDue)
        Me.GroupControl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl6.Location = New System.Drawing.Point(201, 50)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(175, 199)
        Me.GroupControl6.TabIndex = 9
        Me.GroupControl6.Text = "Default Settings"
        '
        'btnClearBatchList
        '
        Me.btnClearBatchList.Location = New System.Drawing.Point(62, 331)
        Me.btnClearBatchList.Name = "btnClearBatchList"
        Me.btnClearBatchList.Size = New System.Drawing.Size(99, 19)
        Me.btnClearBatchList.TabIndex = 12
        Me.btnClearBatchList.Text = "<< Clear Batch"
        Me.btnClearBatchList.ToolTip = "Clear batch list"
        '
        'btnMoveAllToVendorList
        '
        Me.btnMoveAllToVendorList.Location = New System.Drawing.Point(62, 306)
        Me.btnMoveAllToVendorList.Name = "btnMoveAllToVendorList"
        Me.btnMoveAllToVendorList.Size = New System.Drawing.Size(44, 19)
        Me.btnMoveAllToVendorList.TabIndex = 9
        Me.btnMoveAllToVendorList.Text = ">>"
        Me.btnMoveAllToVendorList.ToolTip = "Move all properties to list"
        '
        'dteDefaultSendToEscrow
        '
        Me.dteDefaultSendToEscrow.EditValue = Nothing
        Me.dteDefaultSendToEscrow.Enabled = False
        Me.dteDefaultSendToEscrow.Location = New System.Drawing.Point(11, 188)
        Me.dteDefaultSendToEscrow.Name = "dteDefaultSendToEscrow"
        Me.dteDefaultSendToEscrow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDefaultSendToEscrow.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteDefaultSendToEscrow.Size = New System.Drawing.Size(150, 20)
        Me.dteDefaultSendToEscrow.TabIndex = 6
        '
        'btnMoveToVendorList
        '
        Me.btnMoveToVendorList.Location = New System.Drawing.Point(118, 306)
        Me.btnMoveToVendorList.Name = "btnMoveToVendorList"
        Me.btnMoveToVendorList.Size = New System.Drawing.Size(44, 19)
        Me.btnMoveToVendorList.TabIndex = 5
        Me.btnMoveToVendorList.Text = ">"
        Me.btnMoveToVendorList.ToolTip = "Move selected property to list"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(11, 31)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(127, 13)
        Me.LabelControl7.TabIndex = 0
        Me.LabelControl7.Text = "Default 'Bill Received' Date"
        '
        'txtDefaultAmount
        '
        Me.txtDefaultAmount.Location = New System.Drawing.Point(62, 276)
        Me.txtDefaultAmount.Name = "txtDefaultAmount"
        Me.txtDefaultAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDefaultAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDefaultAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDefaultAmount.Size = New System.Drawing.Size(101, 20)
        Me.txtDefaultAmount.TabIndex = 4
        '
        'ckDefaultApplyToEscrow
        '
        Me.ckDefaultApplyToEscrow.EditValue = 0
        Me.ckDefaultApplyToEscrow.Location = New System.Drawing.Point(11, 148)
        Me.ckDefaultApplyToEscrow.Name = "ckDefaultApplyToEscrow"
        Me.ckDefaultApplyToEscrow.Properties.Caption = "Send to Owner Account?"
        Me.ckDefaultApplyToEscrow.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckDefaultApplyToEscrow.Properties.ValueChecked = -1
        Me.ckDefaultApplyToEscrow.Properties.ValueUnchecked = 0
        Me.ckDefaultApplyToEscrow.Size = New System.Drawing.Size(150, 19)
        ToolTipTitleItem31.Text = "Send to Owner Account"
        ToolTipItem18.LeftIndent = 6
        SuperToolTip9.Items.Add(ToolTipTitleItem31)
        SuperToolTip9.Items.Add(ToolTipItem18)
        Me.ckDefaultApplyToEscrow.SuperTip = SuperToolTip9
        Me.ckDefaultApplyToEscrow.TabIndex = 5
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(12, 279)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl12.TabIndex = 8
        Me.LabelControl12.Text = "Amount"
        '
        'dteDefaultInvoiceReceived
        '
        Me.dteDefaultInvoiceReceived.EditValue = Nothing
        Me.dteDefaultInvoiceReceived.Location = New System.Drawing.Point(11, 50)
        Me.dteDefaultInvoiceReceived.Name = "dteDefaultInvoiceReceived"
        Me.dteDefaultInvoiceReceived.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDefaultInvoiceReceived.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteDefaultInvoiceReceived.Size = New System.Drawing.Size(151, 20)
        Me.dteDefaultInvoiceReceived.TabIndex = 0
        '
        'txtDefaultInvoiceNumber
        '
        Me.txtDefaultInvoiceNumber.Location = New System.Drawing.Point(62, 250)
        Me.txtDefaultInvoiceNumber.Name = "txtDefaultInvoiceNumber"
        Me.txtDefaultInvoiceNumber.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDefaultInvoiceNumber.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDefaultInvoiceNumber.Properties.MaxLength = 20
        Me.txtDefaultInvoiceNumber.Size = New System.Drawing.Size(101, 20)
        Me.txtDefaultInvoiceNumber.TabIndex = 3
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(11, 170)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(151, 13)
        Me.LabelControl13.TabIndex = 11
        Me.LabelControl13.Text = "Owner Account statement date"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(13, 253)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl10.TabIndex = 6
        Me.LabelControl10.Text = "Inv No."
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(11, 76)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(132, 13)
        Me.LabelControl8.TabIndex = 2
        Me.LabelControl8.Text = "Default 'Payment Due' Date"
        '
        'txtDefaultAccountNumber
        '
        Me.txtDefaultAccountNumber.Location = New System.Drawing.Point(62, 224)
        Me.txtDefaultAccountNumber.Name = "txtDefaultAccountNumber"
        Me.txtDefaultAccountNumber.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDefaultAccountNumber.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDefaultAccountNumber.Properties.MaxLength = 50
        Me.txtDefaultAccountNumber.Size = New System.Drawing.Size(101, 20)
        Me.txtDefaultAccountNumber.TabIndex = 2
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(13, 227)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl9.TabIndex = 4
        Me.LabelControl9.Text = "A/C No."
        '
        'dteDefaultInvoiceDue
        '
        Me.dteDefaultInvoiceDue.EditValue = Nothing
        Me.dteDefaultInvoiceDue.Location = New System.Drawing.Point(11, 95)
        Me.dteDefaultInvoiceDue.Name = "dteDefaultInvoiceDue"
        Me.dteDefaultInvoiceDue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDefaultInvoiceDue.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteDefaultInvoiceDue.Size = New System.Drawing.Size(152, 20)
        Me.dteDefaultInvoiceDue.TabIndex = 1
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.gridPropertyInvoiceBatchList)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl2.Location = New System.Drawing.Point(2, 50)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(199, 199)
        Me.GroupControl2.TabIndex = 8
        Me.GroupControl2.Text = "Property List"
        '
        'gridPropertyInvoiceBatchList
        '
        Me.gridPropertyInvoiceBatchList.AllowDrop = True
        Me.gridPropertyInvoiceBatchList.DataSource = Me.BSPropertyListBatch
        Me.gridPropertyInvoiceBatchList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridPropertyInvoiceBatchList.Location = New System.Drawing.Point(2, 21)
        Me.gridPropertyInvoiceBatchList.MainView = Me.gridviewPropertyInvoiceBatchList
        Me.gridPropertyInvoiceBatchList.Name = "gridPropertyInvoiceBatchList"
        Me.gridPropertyInvoiceBatchList.Size = New System.Drawing.Size(195, 176)
        Me.gridPropertyInvoiceBatchList.TabIndex = 6
        Me.gridPropertyInvoiceBatchList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridviewPropertyInvoiceBatchList})
        '
        'BSPropertyListBatch
        '
        Me.BSPropertyListBatch.Filter = "Added=0"
        '
        'gridviewPropertyInvoiceBatchList
        '
        Me.gridviewPropertyInvoiceBatchList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colMCPropertyName, Me.colAdded, Me.GridColumn22, Me.colBalance})
        StyleFormatCondition4.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition4.Appearance.Options.UseForeColor = True
        StyleFormatCondition4.Column = Me.colBalance
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition4.Value1 = 0
        Me.gridviewPropertyInvoiceBatchList.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition4})
        Me.gridviewPropertyInvoiceBatchList.GridControl = Me.gridPropertyInvoiceBatchList
        Me.gridviewPropertyInvoiceBatchList.Name = "gridviewPropertyInvoiceBatchList"
        Me.gridviewPropertyInvoiceBatchList.OptionsBehavior.Editable = False
        Me.gridviewPropertyInvoiceBatchList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gridviewPropertyInvoiceBatchList.OptionsView.EnableAppearanceEvenRow = True
        Me.gridviewPropertyInvoiceBatchList.OptionsView.ShowAutoFilterRow = True
        Me.gridviewPropertyInvoiceBatchList.OptionsView.ShowGroupPanel = False
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.ShowInCustomizationForm = False
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.Caption = "Property"
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.OptionsColumn.AllowFocus = False
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.VisibleIndex = 0
        Me.colMCPropertyName.Width = 119
        '
        'colAdded
        '
        Me.colAdded.FieldName = "Added"
        Me.colAdded.Name = "colAdded"
        Me.colAdded.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Account Ref"
        Me.GridColumn22.CustomizationCaption = "AccountReference"
        Me.GridColumn22.FieldName = "AccountReference"
        Me.GridColumn22.Name = "GridColumn22"
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.gleVendor)
        Me.PanelControl6.Controls.Add(Me.LabelControl6)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(2, 21)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1005, 29)
        Me.PanelControl6.TabIndex = 0
        '
        'gleVendor
        '
        Me.gleVendor.EditValue = "0"
        Me.gleVendor.Location = New System.Drawing.Point(78, 4)
        Me.gleVendor.Name = "gleVendor"
        Me.gleVendor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleVendor.Properties.DisplayMember = "FileAs"
        Me.gleVendor.Properties.NullText = ""
        Me.gleVendor.Properties.ValueMember = "ID"
        Me.gleVendor.Properties.View = Me.GridLookUpEdit1View
        Me.gleVendor.Size = New System.Drawing.Size(234, 20)
        Me.gleVendor.TabIndex = 4
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn21})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowAutoFilterRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn21, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "FileAs"
        Me.GridColumn21.FieldName = "FileAs"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 0
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(6, 6)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl6.TabIndex = 3
        Me.LabelControl6.Text = "Select Vendor"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.GroupControl4)
        Me.PanelControl1.Controls.Add(Me.GroupControl3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 249)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1005, 112)
        Me.PanelControl1.TabIndex = 2
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnCancelAddBatch)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(907, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(98, 112)
        Me.PanelControl2.TabIndex = 8
        '
        'btnCancelAddBatch
        '
        Me.btnCancelAddBatch.Image = My.Resources.Resources.navCancel16
        Me.btnCancelAddBatch.Location = New System.Drawing.Point(13, 78)
        Me.btnCancelAddBatch.Name = "btnCancelAddBatch"
        Me.btnCancelAddBatch.Size = New System.Drawing.Size(70, 25)
        Me.btnCancelAddBatch.TabIndex = 0
        Me.btnCancelAddBatch.Text = "Cancel"
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.ckBatchFlagAsPaid)
        Me.GroupControl4.Controls.Add(Me.btnConfirmAddBatch)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl4.Location = New System.Drawing.Point(371, 0)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(120, 112)
        Me.GroupControl4.TabIndex = 6
        Me.GroupControl4.Text = "Process"
        '
        'ckBatchFlagAsPaid
        '
        Me.ckBatchFlagAsPaid.Location = New System.Drawing.Point(5, 47)
        Me.ckBatchFlagAsPaid.Name = "ckBatchFlagAsPaid"
        Me.ckBatchFlagAsPaid.Properties.Caption = "Flag as paid?"
        Me.ckBatchFlagAsPaid.Size = New System.Drawing.Size(108, 19)
        Me.ckBatchFlagAsPaid.TabIndex = 2
        '
        'btnConfirmAddBatch
        '
        Me.btnConfirmAddBatch.Image = My.Resources.Resources.navAttach16
        Me.btnConfirmAddBatch.Location = New System.Drawing.Point(7, 78)
        Me.btnConfirmAddBatch.Name = "btnConfirmAddBatch"
        Me.btnConfirmAddBatch.Size = New System.Drawing.Size(103, 25)
        Me.btnConfirmAddBatch.TabIndex = 1
        Me.btnConfirmAddBatch.Text = "Process Batch"
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.GroupControl3.Controls.Add(Me.radBatchCheckInvOrAcc)
        Me.GroupControl3.Controls.Add(Me.lblBatchCheckTotal)
        Me.GroupControl3.Controls.Add(Me.LabelControl18)
        Me.GroupControl3.Controls.Add(Me.btnBatchPrintCheck)
        Me.GroupControl3.Controls.Add(Me.txtBatchMemo)
        Me.GroupControl3.Controls.Add(Me.LabelControl16)
        Me.GroupControl3.Controls.Add(Me.ckBatchPrintOnCheck)
        Me.GroupControl3.Controls.Add(Me.txtBatchCheckNumber)
        Me.GroupControl3.Controls.Add(Me.LabelControl14)
        Me.GroupControl3.Controls.Add(Me.txtBatchCheckPayableTo)
        Me.GroupControl3.Controls.Add(Me.LabelControl15)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(371, 112)
        Me.GroupControl3.TabIndex = 7
        Me.GroupControl3.Text = "Check Print"
        '
        'radBatchCheckInvOrAcc
        '
        Me.radBatchCheckInvOrAcc.EditValue = CType(1, Short)
        Me.radBatchCheckInvOrAcc.Location = New System.Drawing.Point(31, 78)
        Me.radBatchCheckInvOrAcc.Name = "radBatchCheckInvOrAcc"
        Me.radBatchCheckInvOrAcc.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "Show Invoice #"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), "Show Account #")})
        Me.radBatchCheckInvOrAcc.Size = New System.Drawing.Size(233, 25)
        Me.radBatchCheckInvOrAcc.TabIndex = 29
        '
        'lblBatchCheckTotal
        '
        Me.lblBatchCheckTotal.Location = New System.Drawing.Point(332, 53)
        Me.lblBatchCheckTotal.Name = "lblBatchCheckTotal"
        Me.lblBatchCheckTotal.Size = New System.Drawing.Size(6, 13)
        Me.lblBatchCheckTotal.TabIndex = 28
        Me.lblBatchCheckTotal.Text = "0"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(284, 53)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl18.TabIndex = 27
        Me.LabelControl18.Text = "Total:"
        '
        'btnBatchPrintCheck
        '
        Me.btnBatchPrintCheck.Enabled = False
        Me.btnBatchPrintCheck.Image = CType(resources.GetObject("btnBatchPrintCheck.Image"), System.Drawing.Image)
        Me.btnBatchPrintCheck.Location = New System.Drawing.Point(270, 78)
        Me.btnBatchPrintCheck.Name = "btnBatchPrintCheck"
        Me.btnBatchPrintCheck.Size = New System.Drawing.Size(90, 25)
        Me.btnBatchPrintCheck.TabIndex = 26
        Me.btnBatchPrintCheck.Text = "Print Check"
        '
        'txtBatchMemo
        '
        Me.txtBatchMemo.Location = New System.Drawing.Point(106, 53)
        Me.txtBatchMemo.Name = "txtBatchMemo"
        Me.txtBatchMemo.Properties.MaxLength = 100
        Me.txtBatchMemo.Size = New System.Drawing.Size(115, 20)
        ToolTipTitleItem18.Text = "Payable To"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "This is the name that the check will be payable to (if selected). "
        SuperToolTip7.Items.Add(ToolTipTitleItem18)
        SuperToolTip7.Items.Add(ToolTipItem11)
        Me.txtBatchMemo.SuperTip = SuperToolTip7
        Me.txtBatchMemo.TabIndex = 24
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(31, 56)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl16.TabIndex = 25
        Me.LabelControl16.Text = "Memo"
        '
        'ckBatchPrintOnCheck
        '
        Me.ckBatchPrintOnCheck.EditValue = 0
        Me.ckBatchPrintOnCheck.Enabled = False
        Me.ckBatchPrintOnCheck.Location = New System.Drawing.Point(179, 30)
        Me.ckBatchPrintOnCheck.Name = "ckBatchPrintOnCheck"
        Me.ckBatchPrintOnCheck.Properties.Caption = "Print on check?"
        Me.ckBatchPrintOnCheck.Properties.ValueChecked = -1
        Me.ckBatchPrintOnCheck.Properties.ValueUnchecked = 0
        Me.ckBatchPrintOnCheck.Size = New System.Drawing.Size(100, 19)
        ToolTipTitleItem20.Text = "Print on Check?"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Tick here if you would like to print the check number on the check."
        SuperToolTip8.Items.Add(ToolTipTitleItem20)
        SuperToolTip8.Items.Add(ToolTipItem13)
        Me.ckBatchPrintOnCheck.SuperTip = SuperToolTip8
        Me.ckBatchPrintOnCheck.TabIndex = 23
        '
        'txtBatchCheckNumber
        '
        Me.txtBatchCheckNumber.EditValue = ""
        Me.txtBatchCheckNumber.Location = New System.Drawing.Point(106, 29)
        Me.txtBatchCheckNumber.Name = "txtBatchCheckNumber"
        Me.txtBatchCheckNumber.Properties.MaxLength = 25
        Me.txtBatchCheckNumber.Size = New System.Drawing.Size(67, 20)
        ToolTipTitleItem21.Text = "Check Number"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "If you are printing the check, then enter the check number here. You can choose w" & _
    "hether to also print the check number on the check."
        SuperToolTip10.Items.Add(ToolTipTitleItem21)
        SuperToolTip10.Items.Add(ToolTipItem14)
        Me.txtBatchCheckNumber.SuperTip = SuperToolTip10
        Me.txtBatchCheckNumber.TabIndex = 21
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(31, 32)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl14.TabIndex = 20
        Me.LabelControl14.Text = "Check Number"
        '
        'txtBatchCheckPayableTo
        '
        Me.txtBatchCheckPayableTo.Location = New System.Drawing.Point(106, 6)
        Me.txtBatchCheckPayableTo.Name = "txtBatchCheckPayableTo"
        Me.txtBatchCheckPayableTo.Size = New System.Drawing.Size(115, 20)
        ToolTipTitleItem24.Text = "Payable To"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "This is the name that the check will be payable to (if selected). "
        SuperToolTip14.Items.Add(ToolTipTitleItem24)
        SuperToolTip14.Items.Add(ToolTipItem15)
        Me.txtBatchCheckPayableTo.SuperTip = SuperToolTip14
        Me.txtBatchCheckPayableTo.TabIndex = 19
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(32, 9)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl15.TabIndex = 22
        Me.LabelControl15.Text = "Payable to"
        '
        'PanelBillPaymentsAndAssets
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridInvoiceReport)
        Me.Controls.Add(Me.grpAddBatch)
        Me.Controls.Add(Me.pnlInvoiceReportToolBar)
        Me.Name = "PanelBillPaymentsAndAssets"
        Me.Size = New System.Drawing.Size(1009, 787)
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridInvoiceReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpInvoiceCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1_60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1_Dec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpInvoiceContactID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1_50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAssetReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlInvoiceReportToolBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInvoiceReportToolBar.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tbFilter.ResumeLayout(False)
        Me.tbFilter.PerformLayout()
        CType(Me.ckViewLatestBatchOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radAllProperties.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbInvoice.ResumeLayout(False)
        Me.tbView.ResumeLayout(False)
        CType(Me.radSelectView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbScan.ResumeLayout(False)
        Me.tbPayCheck.ResumeLayout(False)
        Me.tbPayCheck.PerformLayout()
        CType(Me.cmbCheckType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayeeAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVOffset.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radCheckInvOrAcc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheckPayableTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheckNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPrintCheckNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbOwnerAccount.ResumeLayout(False)
        Me.tbOwnerAccount.PerformLayout()
        CType(Me.dteOwnerAccountDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteOwnerAccountDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbTools.ResumeLayout(False)
        CType(Me.PS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAddBatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAddBatch.ResumeLayout(False)
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        CType(Me.gridInvoiceBatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridViewInvoiceBatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tx55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDecimal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.dteDefaultSendToEscrow.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDefaultSendToEscrow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDefaultAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDefaultApplyToEscrow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDefaultInvoiceReceived.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDefaultInvoiceReceived.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDefaultInvoiceNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDefaultAccountNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDefaultInvoiceDue.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDefaultInvoiceDue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.gridPropertyInvoiceBatchList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSPropertyListBatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridviewPropertyInvoiceBatchList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.gleVendor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.ckBatchFlagAsPaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.radBatchCheckInvOrAcc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBatchMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckBatchPrintOnCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBatchCheckNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBatchCheckPayableTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
