Partial Class PanelOwnerAccount
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelOwnerAccount))
        Me.colRunningTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCredit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlControls = New DevExpress.XtraEditors.PanelControl()
        Me.gridEscrow = New DevExpress.XtraGrid.GridControl()
        Me.ViewAnnual = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt150 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.columnCredit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.columnDebit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdContact = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.grdContactView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdCategory = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.grdCategoryView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.glePaymentMethod = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ViewMonthly = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colStatementDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ContactID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Category = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDebit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlEndingBalance = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblEscrowSummary = New DevExpress.XtraEditors.LabelControl()
        Me.lblEndingBalance = New DevExpress.XtraEditors.LabelControl()
        Me.pnlCardPaymentLink = New DevExpress.XtraEditors.PanelControl()
        Me.txtPaymentURL = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.btnTrackChanges = New DevExpress.XtraEditors.DropDownButton()
        Me.popupOAChanges = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.GridOwnerAccount = New DevExpress.XtraGrid.GridControl()
        Me.GridViewOwnerAccount = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.btnDeleteTransaction = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddPayment = New DevExpress.XtraEditors.SimpleButton()
        Me.btnViewInvoice = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlTopBar = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblShowMonthEnd = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.radView = New DevExpress.XtraEditors.RadioGroup()
        Me.cmbYear = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbMonth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnPrintAll = New DevExpress.XtraEditors.SimpleButton()
        Me.radAnnualReportDetail = New DevExpress.XtraEditors.RadioGroup()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.grpEmail = New DevExpress.XtraEditors.GroupControl()
        Me.btnEmailAllOwners = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPopupEmailOwner = New DevExpress.XtraEditors.DropDownButton()
        Me.popupEmailOwner = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.ckSendTestEmail = New DevExpress.XtraEditors.CheckEdit()
        Me.gleNewsLetter = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnEmailOwner = New DevExpress.XtraEditors.SimpleButton()
        Me.BSEscrow = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSEscrowAnnual = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        CType(Me.gridEscrow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewAnnual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt150, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdContactView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCategoryView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.glePaymentMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewMonthly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlEndingBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEndingBalance.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.pnlCardPaymentLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCardPaymentLink.SuspendLayout()
        CType(Me.txtPaymentURL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.popupOAChanges, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupOAChanges.SuspendLayout()
        CType(Me.GridOwnerAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOwnerAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit4.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTopBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopBar.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.radView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.radAnnualReportDetail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEmail.SuspendLayout()
        CType(Me.popupEmailOwner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupEmailOwner.SuspendLayout()
        CType(Me.ckSendTestEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleNewsLetter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSEscrow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSEscrowAnnual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colRunningTotal
        '
        Me.colRunningTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.colRunningTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colRunningTotal.Caption = "Balance"
        Me.colRunningTotal.FieldName = "RunningTotal"
        Me.colRunningTotal.MaxWidth = 75
        Me.colRunningTotal.MinWidth = 75
        Me.colRunningTotal.Name = "colRunningTotal"
        Me.colRunningTotal.OptionsColumn.AllowFocus = False
        Me.colRunningTotal.OptionsColumn.AllowSize = False
        Me.colRunningTotal.OptionsColumn.FixedWidth = True
        Me.colRunningTotal.OptionsColumn.ReadOnly = True
        Me.colRunningTotal.Visible = True
        Me.colRunningTotal.VisibleIndex = 6
        '
        'GridColumn27
        '
        Me.GridColumn27.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn27.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn27.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn27.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn27.Caption = "Status"
        Me.GridColumn27.FieldName = "StatusCode"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowFocus = False
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 0
        Me.GridColumn27.Width = 60
        '
        'colCredit
        '
        Me.colCredit.AppearanceHeader.Options.UseTextOptions = True
        Me.colCredit.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colCredit.FieldName = "Credit"
        Me.colCredit.MaxWidth = 75
        Me.colCredit.MinWidth = 75
        Me.colCredit.Name = "colCredit"
        Me.colCredit.OptionsColumn.AllowSize = False
        Me.colCredit.OptionsColumn.FixedWidth = True
        Me.colCredit.Visible = True
        Me.colCredit.VisibleIndex = 4
        '
        'pnlControls
        '
        Me.pnlControls.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlControls.Controls.Add(Me.gridEscrow)
        Me.pnlControls.Controls.Add(Me.pnlEndingBalance)
        Me.pnlControls.Controls.Add(Me.pnlTopBar)
        Me.pnlControls.Location = New System.Drawing.Point(0, 0)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(860, 444)
        Me.pnlControls.TabIndex = 0
        '
        'gridEscrow
        '
        Me.gridEscrow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridEscrow.Location = New System.Drawing.Point(0, 65)
        Me.gridEscrow.MainView = Me.ViewAnnual
        Me.gridEscrow.Name = "gridEscrow"
        Me.gridEscrow.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.grdContact, Me.grdCategory, Me.txt150, Me.glePaymentMethod})
        Me.gridEscrow.Size = New System.Drawing.Size(860, 292)
        Me.gridEscrow.TabIndex = 1
        Me.gridEscrow.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ViewAnnual, Me.ViewMonthly})
        '
        'ViewAnnual
        '
        Me.ViewAnnual.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDate, Me.colCategory, Me.colDesc, Me.columnCredit, Me.columnDebit})
        Me.ViewAnnual.GridControl = Me.gridEscrow
        Me.ViewAnnual.GroupCount = 1
        Me.ViewAnnual.GroupFormat = "{1}: {2}"
        Me.ViewAnnual.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Credit", Nothing, "Credit = {0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Debit", Nothing, "Debit = {0:n2}")})
        Me.ViewAnnual.Name = "ViewAnnual"
        Me.ViewAnnual.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ViewAnnual.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ViewAnnual.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.ViewAnnual.OptionsBehavior.Editable = False
        Me.ViewAnnual.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDownFocused
        Me.ViewAnnual.OptionsView.EnableAppearanceEvenRow = True
        Me.ViewAnnual.OptionsView.EnableAppearanceOddRow = True
        Me.ViewAnnual.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.ViewAnnual.OptionsView.ShowFooter = True
        Me.ViewAnnual.OptionsView.ShowGroupedColumns = True
        Me.ViewAnnual.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCategory, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colDate
        '
        Me.colDate.Caption = "Date"
        Me.colDate.FieldName = "StatementDate"
        Me.colDate.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth
        Me.colDate.Name = "colDate"
        Me.colDate.Visible = True
        Me.colDate.VisibleIndex = 0
        '
        'colCategory
        '
        Me.colCategory.Caption = "Category"
        Me.colCategory.FieldName = "Category"
        Me.colCategory.Name = "colCategory"
        Me.colCategory.Visible = True
        Me.colCategory.VisibleIndex = 1
        '
        'colDesc
        '
        Me.colDesc.Caption = "Description"
        Me.colDesc.ColumnEdit = Me.txt150
        Me.colDesc.FieldName = "Description"
        Me.colDesc.Name = "colDesc"
        Me.colDesc.Visible = True
        Me.colDesc.VisibleIndex = 2
        '
        'txt150
        '
        Me.txt150.AutoHeight = False
        Me.txt150.MaxLength = 150
        Me.txt150.Name = "txt150"
        '
        'columnCredit
        '
        Me.columnCredit.AppearanceHeader.Options.UseTextOptions = True
        Me.columnCredit.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.columnCredit.Caption = "Credit"
        Me.columnCredit.FieldName = "Credit"
        Me.columnCredit.Name = "columnCredit"
        Me.columnCredit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.columnCredit.Visible = True
        Me.columnCredit.VisibleIndex = 3
        '
        'columnDebit
        '
        Me.columnDebit.AppearanceHeader.Options.UseTextOptions = True
        Me.columnDebit.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.columnDebit.Caption = "Debit"
        Me.columnDebit.FieldName = "Debit"
        Me.columnDebit.Name = "columnDebit"
        Me.columnDebit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.columnDebit.Visible = True
        Me.columnDebit.VisibleIndex = 4
        '
        'grdContact
        '
        Me.grdContact.AutoHeight = False
        Me.grdContact.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.grdContact.DisplayMember = "FileAs"
        Me.grdContact.Name = "grdContact"
        Me.grdContact.ValueMember = "ID"
        Me.grdContact.View = Me.grdContactView
        '
        'grdContactView
        '
        Me.grdContactView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn5})
        Me.grdContactView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.grdContactView.Name = "grdContactView"
        Me.grdContactView.OptionsBehavior.AllowIncrementalSearch = True
        Me.grdContactView.OptionsCustomization.AllowQuickHideColumns = False
        Me.grdContactView.OptionsFilter.AllowFilterEditor = False
        Me.grdContactView.OptionsMenu.EnableColumnMenu = False
        Me.grdContactView.OptionsMenu.EnableFooterMenu = False
        Me.grdContactView.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdContactView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.grdContactView.OptionsView.EnableAppearanceEvenRow = True
        Me.grdContactView.OptionsView.EnableAppearanceOddRow = True
        Me.grdContactView.OptionsView.ShowAutoFilterRow = True
        Me.grdContactView.OptionsView.ShowColumnHeaders = False
        Me.grdContactView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grdContactView.OptionsView.ShowGroupPanel = False
        Me.grdContactView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "FileAs"
        Me.GridColumn1.FieldName = "FileAs"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "ID"
        Me.GridColumn5.FieldName = "ID"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.ShowInCustomizationForm = False
        '
        'grdCategory
        '
        Me.grdCategory.AutoHeight = False
        Me.grdCategory.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.grdCategory.DisplayMember = "Category"
        Me.grdCategory.Name = "grdCategory"
        Me.grdCategory.ValueMember = "ID"
        Me.grdCategory.View = Me.grdCategoryView
        '
        'grdCategoryView
        '
        Me.grdCategoryView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
        Me.grdCategoryView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.grdCategoryView.Name = "grdCategoryView"
        Me.grdCategoryView.OptionsBehavior.AllowIncrementalSearch = True
        Me.grdCategoryView.OptionsFilter.AllowFilterEditor = False
        Me.grdCategoryView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.grdCategoryView.OptionsView.EnableAppearanceEvenRow = True
        Me.grdCategoryView.OptionsView.EnableAppearanceOddRow = True
        Me.grdCategoryView.OptionsView.ShowAutoFilterRow = True
        Me.grdCategoryView.OptionsView.ShowColumnHeaders = False
        Me.grdCategoryView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grdCategoryView.OptionsView.ShowGroupedColumns = True
        Me.grdCategoryView.OptionsView.ShowGroupPanel = False
        Me.grdCategoryView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Category"
        Me.GridColumn2.FieldName = "Category"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "ID"
        Me.GridColumn3.FieldName = "ID"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "MCUserID"
        Me.GridColumn4.FieldName = "MCUserID"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.ShowInCustomizationForm = False
        '
        'glePaymentMethod
        '
        Me.glePaymentMethod.AutoHeight = False
        Me.glePaymentMethod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.glePaymentMethod.DisplayMember = "PaymentMethod"
        Me.glePaymentMethod.Name = "glePaymentMethod"
        Me.glePaymentMethod.PopupFormSize = New System.Drawing.Size(50, 140)
        Me.glePaymentMethod.ValueMember = "ID"
        Me.glePaymentMethod.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.EnableAppearanceOddRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowIndicator = False
        '
        'GridColumn7
        '
        Me.GridColumn7.FieldName = "PaymentMethod"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        '
        'ViewMonthly
        '
        Me.ViewMonthly.Appearance.ViewCaption.Options.UseTextOptions = True
        Me.ViewMonthly.Appearance.ViewCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ViewMonthly.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colStatementDate, Me.ContactID, Me.Category, Me.colDescription, Me.colCredit, Me.colDebit, Me.colRunningTotal, Me.colPaymentMethod})
        Me.ViewMonthly.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.colRunningTotal
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Green
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Column = Me.colRunningTotal
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Between
        StyleFormatCondition2.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        StyleFormatCondition2.Value2 = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.ViewMonthly.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.ViewMonthly.GridControl = Me.gridEscrow
        Me.ViewMonthly.GroupCount = 1
        Me.ViewMonthly.GroupFormat = "{0}: [#image]{1}"
        Me.ViewMonthly.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Credit", Me.colCredit, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Debit", Me.colDebit, "")})
        Me.ViewMonthly.Name = "ViewMonthly"
        Me.ViewMonthly.OptionsBehavior.AutoExpandAllGroups = True
        Me.ViewMonthly.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDownFocused
        Me.ViewMonthly.OptionsCustomization.AllowFilter = False
        Me.ViewMonthly.OptionsCustomization.AllowGroup = False
        Me.ViewMonthly.OptionsCustomization.AllowQuickHideColumns = False
        Me.ViewMonthly.OptionsCustomization.AllowSort = False
        Me.ViewMonthly.OptionsLayout.Columns.AddNewColumns = False
        Me.ViewMonthly.OptionsLayout.Columns.RemoveOldColumns = False
        Me.ViewMonthly.OptionsLayout.Columns.StoreAllOptions = True
        Me.ViewMonthly.OptionsLayout.Columns.StoreAppearance = True
        Me.ViewMonthly.OptionsLayout.StoreDataSettings = False
        Me.ViewMonthly.OptionsLayout.StoreVisualOptions = False
        Me.ViewMonthly.OptionsPrint.EnableAppearanceEvenRow = True
        Me.ViewMonthly.OptionsPrint.EnableAppearanceOddRow = True
        Me.ViewMonthly.OptionsPrint.ExpandAllDetails = True
        Me.ViewMonthly.OptionsView.EnableAppearanceEvenRow = True
        Me.ViewMonthly.OptionsView.EnableAppearanceOddRow = True
        Me.ViewMonthly.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.ViewMonthly.OptionsView.ShowGroupedColumns = True
        Me.ViewMonthly.OptionsView.ShowGroupPanel = False
        Me.ViewMonthly.OptionsView.ShowViewCaption = True
        Me.ViewMonthly.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colStatementDate, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ViewMonthly.ViewCaption = "Date not yet selected "
        '
        'colStatementDate
        '
        Me.colStatementDate.FieldName = "StatementDate"
        Me.colStatementDate.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth
        Me.colStatementDate.MaxWidth = 100
        Me.colStatementDate.MinWidth = 100
        Me.colStatementDate.Name = "colStatementDate"
        Me.colStatementDate.OptionsColumn.FixedWidth = True
        Me.colStatementDate.Visible = True
        Me.colStatementDate.VisibleIndex = 0
        Me.colStatementDate.Width = 119
        '
        'ContactID
        '
        Me.ContactID.Caption = "Contact"
        Me.ContactID.ColumnEdit = Me.grdContact
        Me.ContactID.FieldName = "ContactID"
        Me.ContactID.Name = "ContactID"
        Me.ContactID.Visible = True
        Me.ContactID.VisibleIndex = 1
        Me.ContactID.Width = 119
        '
        'Category
        '
        Me.Category.Caption = "Category"
        Me.Category.ColumnEdit = Me.grdCategory
        Me.Category.FieldName = "Category"
        Me.Category.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.Category.Name = "Category"
        Me.Category.OptionsColumn.ShowInCustomizationForm = False
        Me.Category.Visible = True
        Me.Category.VisibleIndex = 3
        Me.Category.Width = 128
        '
        'colDescription
        '
        Me.colDescription.ColumnEdit = Me.txt150
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 2
        Me.colDescription.Width = 119
        '
        'colDebit
        '
        Me.colDebit.AppearanceHeader.Options.UseTextOptions = True
        Me.colDebit.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colDebit.FieldName = "Debit"
        Me.colDebit.MaxWidth = 75
        Me.colDebit.MinWidth = 75
        Me.colDebit.Name = "colDebit"
        Me.colDebit.OptionsColumn.AllowSize = False
        Me.colDebit.OptionsColumn.FixedWidth = True
        Me.colDebit.Visible = True
        Me.colDebit.VisibleIndex = 5
        '
        'colPaymentMethod
        '
        Me.colPaymentMethod.Caption = "Payment Method"
        Me.colPaymentMethod.ColumnEdit = Me.glePaymentMethod
        Me.colPaymentMethod.FieldName = "PaymentMethod"
        Me.colPaymentMethod.Name = "colPaymentMethod"
        Me.colPaymentMethod.Width = 50
        '
        'pnlEndingBalance
        '
        Me.pnlEndingBalance.Controls.Add(Me.PanelControl2)
        Me.pnlEndingBalance.Controls.Add(Me.GroupControl3)
        Me.pnlEndingBalance.Controls.Add(Me.btnViewInvoice)
        Me.pnlEndingBalance.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlEndingBalance.Location = New System.Drawing.Point(0, 357)
        Me.pnlEndingBalance.Name = "pnlEndingBalance"
        Me.pnlEndingBalance.Size = New System.Drawing.Size(860, 87)
        Me.pnlEndingBalance.TabIndex = 3
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.lblEscrowSummary)
        Me.PanelControl2.Controls.Add(Me.lblEndingBalance)
        Me.PanelControl2.Controls.Add(Me.pnlCardPaymentLink)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(298, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(560, 83)
        Me.PanelControl2.TabIndex = 11
        '
        'lblEscrowSummary
        '
        Me.lblEscrowSummary.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEscrowSummary.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblEscrowSummary.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblEscrowSummary.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblEscrowSummary.Location = New System.Drawing.Point(158, 0)
        Me.lblEscrowSummary.Name = "lblEscrowSummary"
        Me.lblEscrowSummary.Size = New System.Drawing.Size(229, 57)
        Me.lblEscrowSummary.TabIndex = 8
        Me.lblEscrowSummary.Text = "-"
        '
        'lblEndingBalance
        '
        Me.lblEndingBalance.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEndingBalance.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblEndingBalance.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblEndingBalance.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblEndingBalance.Location = New System.Drawing.Point(387, 0)
        Me.lblEndingBalance.Name = "lblEndingBalance"
        Me.lblEndingBalance.Size = New System.Drawing.Size(173, 57)
        Me.lblEndingBalance.TabIndex = 0
        Me.lblEndingBalance.Text = "-"
        '
        'pnlCardPaymentLink
        '
        Me.pnlCardPaymentLink.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCardPaymentLink.Controls.Add(Me.txtPaymentURL)
        Me.pnlCardPaymentLink.Controls.Add(Me.LabelControl2)
        Me.pnlCardPaymentLink.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlCardPaymentLink.Location = New System.Drawing.Point(0, 57)
        Me.pnlCardPaymentLink.Name = "pnlCardPaymentLink"
        Me.pnlCardPaymentLink.Size = New System.Drawing.Size(560, 26)
        Me.pnlCardPaymentLink.TabIndex = 0
        '
        'txtPaymentURL
        '
        Me.txtPaymentURL.Location = New System.Drawing.Point(110, 3)
        Me.txtPaymentURL.MenuManager = Me.BarManager1
        Me.txtPaymentURL.Name = "txtPaymentURL"
        Me.txtPaymentURL.Size = New System.Drawing.Size(447, 20)
        Me.txtPaymentURL.TabIndex = 1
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1579, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 737)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1579, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 737)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1579, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 737)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(8, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(90, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Card Payment URL"
        '
        'GroupControl3
        '
        Me.GroupControl3.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl3.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl3.CaptionLocation = DevExpress.Utils.Locations.Top
        Me.GroupControl3.Controls.Add(Me.btnTrackChanges)
        Me.GroupControl3.Controls.Add(Me.btnDeleteTransaction)
        Me.GroupControl3.Controls.Add(Me.btnAddPayment)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl3.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(182, 83)
        Me.GroupControl3.TabIndex = 10
        Me.GroupControl3.Text = "Transaction"
        '
        'btnTrackChanges
        '
        Me.btnTrackChanges.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnTrackChanges.DropDownControl = Me.popupOAChanges
        Me.btnTrackChanges.Image = My.Resources.Resources.AccessControl
        Me.btnTrackChanges.Location = New System.Drawing.Point(101, 13)
        Me.btnTrackChanges.MenuManager = Me.BarManager1
        Me.btnTrackChanges.Name = "btnTrackChanges"
        Me.btnTrackChanges.Size = New System.Drawing.Size(76, 28)
        Me.btnTrackChanges.TabIndex = 19
        Me.btnTrackChanges.Text = "Track"
        '
        'popupOAChanges
        '
        Me.popupOAChanges.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupOAChanges.Controls.Add(Me.GridOwnerAccount)
        Me.popupOAChanges.Location = New System.Drawing.Point(909, 248)
        Me.popupOAChanges.Name = "popupOAChanges"
        Me.popupOAChanges.ShowCloseButton = True
        Me.popupOAChanges.ShowSizeGrip = True
        Me.popupOAChanges.Size = New System.Drawing.Size(539, 196)
        Me.popupOAChanges.TabIndex = 40
        Me.popupOAChanges.Visible = False
        '
        'GridOwnerAccount
        '
        Me.GridOwnerAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOwnerAccount.Location = New System.Drawing.Point(0, 0)
        Me.GridOwnerAccount.MainView = Me.GridViewOwnerAccount
        Me.GridOwnerAccount.Name = "GridOwnerAccount"
        Me.GridOwnerAccount.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit4, Me.RepositoryItemDateEdit4})
        Me.GridOwnerAccount.Size = New System.Drawing.Size(539, 196)
        Me.GridOwnerAccount.TabIndex = 3
        Me.GridOwnerAccount.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOwnerAccount})
        '
        'GridViewOwnerAccount
        '
        Me.GridViewOwnerAccount.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn31, Me.GridColumn32, Me.GridColumn33, Me.GridColumn30})
        StyleFormatCondition3.Appearance.ForeColor = System.Drawing.Color.Green
        StyleFormatCondition3.Appearance.Options.UseForeColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.GridColumn27
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = "I"
        StyleFormatCondition4.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition4.Appearance.Options.UseForeColor = True
        StyleFormatCondition4.ApplyToRow = True
        StyleFormatCondition4.Column = Me.GridColumn27
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition4.Value1 = "D"
        Me.GridViewOwnerAccount.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition3, StyleFormatCondition4})
        Me.GridViewOwnerAccount.GridControl = Me.GridOwnerAccount
        Me.GridViewOwnerAccount.Name = "GridViewOwnerAccount"
        Me.GridViewOwnerAccount.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewOwnerAccount.OptionsBehavior.Editable = False
        Me.GridViewOwnerAccount.OptionsView.ColumnAutoWidth = False
        Me.GridViewOwnerAccount.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewOwnerAccount.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewOwnerAccount.OptionsView.ShowAutoFilterRow = True
        Me.GridViewOwnerAccount.OptionsView.ShowGroupPanel = False
        Me.GridViewOwnerAccount.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn25, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Date"
        Me.GridColumn25.ColumnEdit = Me.RepositoryItemDateEdit4
        Me.GridColumn25.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn25.FieldName = "StatusDate"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowFocus = False
        Me.GridColumn25.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 1
        Me.GridColumn25.Width = 120
        '
        'RepositoryItemDateEdit4
        '
        Me.RepositoryItemDateEdit4.AutoHeight = False
        Me.RepositoryItemDateEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit4.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit4.Name = "RepositoryItemDateEdit4"
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "User"
        Me.GridColumn26.FieldName = "StaffName"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowFocus = False
        Me.GridColumn26.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 2
        Me.GridColumn26.Width = 94
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Property"
        Me.GridColumn28.FieldName = "MCPropertyName"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowFocus = False
        Me.GridColumn28.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 3
        Me.GridColumn28.Width = 113
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Statement Date"
        Me.GridColumn29.FieldName = "StatementDate"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowFocus = False
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 4
        Me.GridColumn29.Width = 105
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Category"
        Me.GridColumn31.FieldName = "Category"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowFocus = False
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 6
        Me.GridColumn31.Width = 116
        '
        'GridColumn32
        '
        Me.GridColumn32.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn32.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn32.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn32.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn32.Caption = "Credit"
        Me.GridColumn32.DisplayFormat.FormatString = "#.00"
        Me.GridColumn32.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn32.FieldName = "Credit"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.OptionsColumn.AllowFocus = False
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 7
        Me.GridColumn32.Width = 68
        '
        'GridColumn33
        '
        Me.GridColumn33.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn33.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn33.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn33.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn33.Caption = "Debit"
        Me.GridColumn33.DisplayFormat.FormatString = "#.00"
        Me.GridColumn33.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn33.FieldName = "Debit"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.OptionsColumn.AllowFocus = False
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 8
        '
        'GridColumn30
        '
        Me.GridColumn30.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn30.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumn30.Caption = "Description"
        Me.GridColumn30.FieldName = "Description"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowFocus = False
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 5
        Me.GridColumn30.Width = 188
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Caption = "Check"
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'btnDeleteTransaction
        '
        Me.btnDeleteTransaction.Image = My.Resources.Resources.navDeleteInventoryItem20
        Me.btnDeleteTransaction.Location = New System.Drawing.Point(25, 43)
        Me.btnDeleteTransaction.Name = "btnDeleteTransaction"
        Me.btnDeleteTransaction.Size = New System.Drawing.Size(71, 28)
        Me.btnDeleteTransaction.TabIndex = 7
        Me.btnDeleteTransaction.Text = "Delete"
        '
        'btnAddPayment
        '
        Me.btnAddPayment.Image = My.Resources.Resources.navAddInventoryItem20
        Me.btnAddPayment.Location = New System.Drawing.Point(25, 13)
        Me.btnAddPayment.Name = "btnAddPayment"
        Me.btnAddPayment.Size = New System.Drawing.Size(71, 28)
        Me.btnAddPayment.TabIndex = 6
        Me.btnAddPayment.Text = "Add"
        '
        'btnViewInvoice
        '
        Me.btnViewInvoice.Enabled = False
        Me.btnViewInvoice.Image = My.Resources.Resources.navView16
        Me.btnViewInvoice.Location = New System.Drawing.Point(190, 15)
        Me.btnViewInvoice.Name = "btnViewInvoice"
        Me.btnViewInvoice.Size = New System.Drawing.Size(92, 28)
        Me.btnViewInvoice.TabIndex = 9
        Me.btnViewInvoice.Text = "View Invoice"
        '
        'pnlTopBar
        '
        Me.pnlTopBar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTopBar.Controls.Add(Me.PanelControl1)
        Me.pnlTopBar.Controls.Add(Me.GroupControl2)
        Me.pnlTopBar.Controls.Add(Me.GroupControl1)
        Me.pnlTopBar.Controls.Add(Me.grpEmail)
        Me.pnlTopBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopBar.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopBar.Name = "pnlTopBar"
        Me.pnlTopBar.Size = New System.Drawing.Size(860, 65)
        Me.pnlTopBar.TabIndex = 2
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblShowMonthEnd)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(255, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(260, 65)
        Me.PanelControl1.TabIndex = 17
        '
        'lblShowMonthEnd
        '
        Me.lblShowMonthEnd.Location = New System.Drawing.Point(25, 28)
        Me.lblShowMonthEnd.Name = "lblShowMonthEnd"
        Me.lblShowMonthEnd.Size = New System.Drawing.Size(101, 13)
        Me.lblShowMonthEnd.TabIndex = 6
        Me.lblShowMonthEnd.Text = "Last Month Finalized:"
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl2.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl2.CaptionLocation = DevExpress.Utils.Locations.Top
        Me.GroupControl2.Controls.Add(Me.radView)
        Me.GroupControl2.Controls.Add(Me.cmbYear)
        Me.GroupControl2.Controls.Add(Me.cmbMonth)
        Me.GroupControl2.Controls.Add(Me.btnRefresh)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(255, 65)
        Me.GroupControl2.TabIndex = 16
        Me.GroupControl2.Text = "View"
        '
        'radView
        '
        Me.radView.EditValue = "Monthly"
        Me.radView.Location = New System.Drawing.Point(25, 26)
        Me.radView.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.radView.Name = "radView"
        Me.radView.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Monthly", "Monthly"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Annual", "Annual")})
        Me.radView.Size = New System.Drawing.Size(159, 28)
        Me.radView.TabIndex = 13
        '
        'cmbYear
        '
        Me.cmbYear.Location = New System.Drawing.Point(116, 5)
        Me.cmbYear.Name = "cmbYear"
        Me.cmbYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbYear.Size = New System.Drawing.Size(68, 20)
        Me.cmbYear.TabIndex = 3
        '
        'cmbMonth
        '
        Me.cmbMonth.Location = New System.Drawing.Point(25, 5)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmbMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMonth.Properties.DropDownRows = 13
        Me.cmbMonth.Properties.Items.AddRange(New Object() {"All Months", "January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"})
        Me.cmbMonth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbMonth.Size = New System.Drawing.Size(85, 20)
        Me.cmbMonth.TabIndex = 4
        '
        'btnRefresh
        '
        Me.btnRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(190, 26)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(57, 28)
        Me.btnRefresh.TabIndex = 5
        Me.btnRefresh.Text = "View"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl1.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl1.CaptionLocation = DevExpress.Utils.Locations.Top
        Me.GroupControl1.Controls.Add(Me.btnPrintAll)
        Me.GroupControl1.Controls.Add(Me.radAnnualReportDetail)
        Me.GroupControl1.Controls.Add(Me.btnPrint)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl1.Location = New System.Drawing.Point(515, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(186, 65)
        Me.GroupControl1.TabIndex = 15
        Me.GroupControl1.Text = "Print"
        '
        'btnPrintAll
        '
        Me.btnPrintAll.Image = CType(resources.GetObject("btnPrintAll.Image"), System.Drawing.Image)
        Me.btnPrintAll.Location = New System.Drawing.Point(109, 33)
        Me.btnPrintAll.Name = "btnPrintAll"
        Me.btnPrintAll.Size = New System.Drawing.Size(71, 27)
        Me.btnPrintAll.TabIndex = 15
        Me.btnPrintAll.Text = "Print All"
        '
        'radAnnualReportDetail
        '
        Me.radAnnualReportDetail.EditValue = 0
        Me.radAnnualReportDetail.Enabled = False
        Me.radAnnualReportDetail.Location = New System.Drawing.Point(24, 6)
        Me.radAnnualReportDetail.Name = "radAnnualReportDetail"
        Me.radAnnualReportDetail.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Summary"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Detail")})
        Me.radAnnualReportDetail.Size = New System.Drawing.Size(80, 52)
        Me.radAnnualReportDetail.TabIndex = 14
        '
        'btnPrint
        '
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(109, 6)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(71, 27)
        Me.btnPrint.TabIndex = 12
        Me.btnPrint.Text = "Print"
        '
        'grpEmail
        '
        Me.grpEmail.AppearanceCaption.Options.UseTextOptions = True
        Me.grpEmail.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpEmail.CaptionLocation = DevExpress.Utils.Locations.Top
        Me.grpEmail.Controls.Add(Me.btnEmailAllOwners)
        Me.grpEmail.Controls.Add(Me.btnPopupEmailOwner)
        Me.grpEmail.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpEmail.Location = New System.Drawing.Point(701, 0)
        Me.grpEmail.Name = "grpEmail"
        Me.grpEmail.Size = New System.Drawing.Size(159, 65)
        Me.grpEmail.TabIndex = 7
        Me.grpEmail.Text = "Email"
        Me.grpEmail.Visible = False
        '
        'btnEmailAllOwners
        '
        Me.btnEmailAllOwners.Image = My.Resources.Resources.navUserAccount16
        Me.btnEmailAllOwners.Location = New System.Drawing.Point(25, 31)
        Me.btnEmailAllOwners.Name = "btnEmailAllOwners"
        Me.btnEmailAllOwners.Size = New System.Drawing.Size(129, 22)
        Me.btnEmailAllOwners.TabIndex = 1
        Me.btnEmailAllOwners.Text = "Email All Owners..."
        '
        'btnPopupEmailOwner
        '
        Me.btnPopupEmailOwner.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnPopupEmailOwner.DropDownControl = Me.popupEmailOwner
        Me.btnPopupEmailOwner.Enabled = False
        Me.btnPopupEmailOwner.Image = My.Resources.Resources.NavEditUser
        Me.btnPopupEmailOwner.Location = New System.Drawing.Point(25, 5)
        Me.btnPopupEmailOwner.MenuManager = Me.BarManager1
        Me.btnPopupEmailOwner.Name = "btnPopupEmailOwner"
        Me.btnPopupEmailOwner.Size = New System.Drawing.Size(129, 22)
        Me.btnPopupEmailOwner.TabIndex = 0
        Me.btnPopupEmailOwner.Text = "Email Owner..."
        '
        'popupEmailOwner
        '
        Me.popupEmailOwner.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupEmailOwner.Controls.Add(Me.ckSendTestEmail)
        Me.popupEmailOwner.Controls.Add(Me.gleNewsLetter)
        Me.popupEmailOwner.Controls.Add(Me.LabelControl1)
        Me.popupEmailOwner.Controls.Add(Me.btnEmailOwner)
        Me.popupEmailOwner.Location = New System.Drawing.Point(507, 491)
        Me.popupEmailOwner.Manager = Me.BarManager1
        Me.popupEmailOwner.Name = "popupEmailOwner"
        Me.popupEmailOwner.Size = New System.Drawing.Size(371, 114)
        Me.popupEmailOwner.TabIndex = 5
        Me.popupEmailOwner.Visible = False
        '
        'ckSendTestEmail
        '
        Me.ckSendTestEmail.Location = New System.Drawing.Point(6, 45)
        Me.ckSendTestEmail.MenuManager = Me.BarManager1
        Me.ckSendTestEmail.Name = "ckSendTestEmail"
        Me.ckSendTestEmail.Properties.Caption = "Send test email (this goes to you only)"
        Me.ckSendTestEmail.Size = New System.Drawing.Size(238, 19)
        Me.ckSendTestEmail.TabIndex = 5
        '
        'gleNewsLetter
        '
        Me.gleNewsLetter.EditValue = "0"
        Me.gleNewsLetter.Location = New System.Drawing.Point(99, 10)
        Me.gleNewsLetter.MenuManager = Me.BarManager1
        Me.gleNewsLetter.Name = "gleNewsLetter"
        Me.gleNewsLetter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleNewsLetter.Properties.DisplayMember = "TemplateName"
        Me.gleNewsLetter.Properties.NullText = ""
        Me.gleNewsLetter.Properties.NullValuePrompt = "[Select Template]"
        Me.gleNewsLetter.Properties.NullValuePromptShowForEmptyValue = True
        Me.gleNewsLetter.Properties.PopupFormSize = New System.Drawing.Size(0, 60)
        Me.gleNewsLetter.Properties.ValueMember = "ID"
        Me.gleNewsLetter.Properties.View = Me.GridLookUpEdit1View
        Me.gleNewsLetter.Size = New System.Drawing.Size(266, 20)
        Me.gleNewsLetter.TabIndex = 2
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsCustomization.AllowFilter = False
        Me.GridLookUpEdit1View.OptionsCustomization.AllowGroup = False
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.OptionsView.ShowIndicator = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn6, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Template"
        Me.GridColumn6.FieldName = "TemplateName"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(7, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Email Template"
        '
        'btnEmailOwner
        '
        Me.btnEmailOwner.Enabled = False
        Me.btnEmailOwner.Image = My.Resources.Resources.NavEditUser
        Me.btnEmailOwner.Location = New System.Drawing.Point(283, 72)
        Me.btnEmailOwner.Name = "btnEmailOwner"
        Me.btnEmailOwner.Size = New System.Drawing.Size(82, 30)
        Me.btnEmailOwner.TabIndex = 0
        Me.btnEmailOwner.Text = "Send Email"
        '
        'PanelOwnerAccount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.popupOAChanges)
        Me.Controls.Add(Me.popupEmailOwner)
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "PanelOwnerAccount"
        Me.Size = New System.Drawing.Size(1579, 737)
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        CType(Me.gridEscrow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewAnnual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt150, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdContactView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCategoryView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.glePaymentMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewMonthly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlEndingBalance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEndingBalance.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.pnlCardPaymentLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCardPaymentLink.ResumeLayout(False)
        Me.pnlCardPaymentLink.PerformLayout()
        CType(Me.txtPaymentURL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.popupOAChanges, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupOAChanges.ResumeLayout(False)
        CType(Me.GridOwnerAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOwnerAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit4.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTopBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopBar.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.radView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.radAnnualReportDetail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEmail.ResumeLayout(False)
        CType(Me.popupEmailOwner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupEmailOwner.ResumeLayout(False)
        Me.popupEmailOwner.PerformLayout()
        CType(Me.ckSendTestEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleNewsLetter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSEscrow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSEscrowAnnual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
