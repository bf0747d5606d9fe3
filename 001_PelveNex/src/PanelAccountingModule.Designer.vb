<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelAccountingModule
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelAccountingModule))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.colInvoiceAccount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabAccountingModule = New DevExpress.XtraTab.XtraTabControl()
        Me.tbDisbursement = New DevExpress.XtraTab.XtraTabPage()
        Me.GridDisburse = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDisburse = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnGetBookingsToDisburse = New DevExpress.XtraEditors.SimpleButton()
        Me.tbExports = New DevExpress.XtraTab.XtraTabPage()
        Me.tabQuickBooks = New DevExpress.XtraTab.XtraTabControl()
        Me.tbChecksAndBillPayments = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlChecksAndBillPayments = New DevExpress.XtraGrid.GridControl()
        Me.GridViewChecksAndBillPayments = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDateInvoicePaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCheckNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tbDepositsFromGuests = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlDepositsFromGuests = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDepositsFromGuests = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPaymentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colGuest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGuestPaymentsAccount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGuestPaymentAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGuestPaymentExported = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGuestPaymentsPaymentType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGuestPaymentsPaymentMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGuestPaymentExportedBatchID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbGuestPaymentsPayee = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblSelectedDepositsTotal = New DevExpress.XtraEditors.LabelControl()
        Me.ckShowOnlyNotExportedDeposits = New DevExpress.XtraEditors.CheckEdit()
        Me.btnExportDeposits = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGetDeposits = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.dteDepositsFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.dteDepositsTo = New DevExpress.XtraEditors.DateEdit()
        Me.tbQBTest = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlQB = New DevExpress.XtraGrid.GridControl()
        Me.BSQB = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewQB = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.txtAmount = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBankAccount = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbQBAccount = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.btnTestQBAddDeposit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTestQBAccounts = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnExportQBData = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLoadQBReport = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.dteStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dteEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.tbSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.dteAccountsModuleStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.radAccountsExportType = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.radDisbursementRule = New DevExpress.XtraEditors.RadioGroup()
        Me.BSAccountModuleSettings = New System.Windows.Forms.BindingSource(Me.components)
        Me.SaveCSVFile = New System.Windows.Forms.SaveFileDialog()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBillsPayee = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblSelectedChecksTotal = New DevExpress.XtraEditors.LabelControl()
        Me.ckShowOnlyNotExportedChecks = New DevExpress.XtraEditors.CheckEdit()
        Me.btnExportChecks = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGetChecks = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.dteChecksFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.dteChecksTo = New DevExpress.XtraEditors.DateEdit()
        CType(Me.tabAccountingModule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAccountingModule.SuspendLayout()
        Me.tbDisbursement.SuspendLayout()
        CType(Me.GridDisburse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDisburse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.tbExports.SuspendLayout()
        CType(Me.tabQuickBooks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabQuickBooks.SuspendLayout()
        Me.tbChecksAndBillPayments.SuspendLayout()
        CType(Me.GridControlChecksAndBillPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewChecksAndBillPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDepositsFromGuests.SuspendLayout()
        CType(Me.GridControlDepositsFromGuests, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDepositsFromGuests, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.cmbGuestPaymentsPayee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowOnlyNotExportedDeposits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDepositsFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDepositsFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDepositsTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDepositsTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbQBTest.SuspendLayout()
        CType(Me.GridControlQB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSQB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewQB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBankAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbQBAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.dteStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSettings.SuspendLayout()
        CType(Me.dteAccountsModuleStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteAccountsModuleStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radAccountsExportType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDisbursementRule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSAccountModuleSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.cmbBillsPayee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowOnlyNotExportedChecks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteChecksFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteChecksFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteChecksTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteChecksTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colInvoiceAccount
        '
        Me.colInvoiceAccount.Caption = "Account"
        Me.colInvoiceAccount.FieldName = "Account"
        Me.colInvoiceAccount.Name = "colInvoiceAccount"
        Me.colInvoiceAccount.Visible = True
        Me.colInvoiceAccount.VisibleIndex = 2
        Me.colInvoiceAccount.Width = 213
        '
        'tabAccountingModule
        '
        Me.tabAccountingModule.Location = New System.Drawing.Point(16, 15)
        Me.tabAccountingModule.Name = "tabAccountingModule"
        Me.tabAccountingModule.SelectedTabPage = Me.tbDisbursement
        Me.tabAccountingModule.Size = New System.Drawing.Size(1125, 681)
        Me.tabAccountingModule.TabIndex = 0
        Me.tabAccountingModule.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbDisbursement, Me.tbExports, Me.tbSettings})
        '
        'tbDisbursement
        '
        Me.tbDisbursement.Controls.Add(Me.GridDisburse)
        Me.tbDisbursement.Controls.Add(Me.PanelControl2)
        Me.tbDisbursement.Controls.Add(Me.PanelControl1)
        Me.tbDisbursement.Image = CType(resources.GetObject("tbDisbursement.Image"), System.Drawing.Image)
        Me.tbDisbursement.Name = "tbDisbursement"
        Me.tbDisbursement.Size = New System.Drawing.Size(1119, 650)
        Me.tbDisbursement.Text = "Disburse Bookings"
        '
        'GridDisburse
        '
        Me.GridDisburse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDisburse.Location = New System.Drawing.Point(0, 38)
        Me.GridDisburse.MainView = Me.GridViewDisburse
        Me.GridDisburse.Name = "GridDisburse"
        Me.GridDisburse.Size = New System.Drawing.Size(1119, 559)
        Me.GridDisburse.TabIndex = 2
        Me.GridDisburse.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDisburse})
        '
        'GridViewDisburse
        '
        Me.GridViewDisburse.GridControl = Me.GridDisburse
        Me.GridViewDisburse.Name = "GridViewDisburse"
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 597)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1119, 53)
        Me.PanelControl2.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnGetBookingsToDisburse)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1119, 38)
        Me.PanelControl1.TabIndex = 0
        '
        'btnGetBookingsToDisburse
        '
        Me.btnGetBookingsToDisburse.Image = CType(resources.GetObject("btnGetBookingsToDisburse.Image"), System.Drawing.Image)
        Me.btnGetBookingsToDisburse.Location = New System.Drawing.Point(294, 8)
        Me.btnGetBookingsToDisburse.Name = "btnGetBookingsToDisburse"
        Me.btnGetBookingsToDisburse.Size = New System.Drawing.Size(97, 24)
        Me.btnGetBookingsToDisburse.TabIndex = 0
        Me.btnGetBookingsToDisburse.Text = "Get Bookings"
        '
        'tbExports
        '
        Me.tbExports.Controls.Add(Me.tabQuickBooks)
        Me.tbExports.Controls.Add(Me.PanelControl3)
        Me.tbExports.Image = CType(resources.GetObject("tbExports.Image"), System.Drawing.Image)
        Me.tbExports.Name = "tbExports"
        Me.tbExports.Size = New System.Drawing.Size(1119, 650)
        Me.tbExports.Text = "Exports"
        '
        'tabQuickBooks
        '
        Me.tabQuickBooks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabQuickBooks.Location = New System.Drawing.Point(0, 0)
        Me.tabQuickBooks.Name = "tabQuickBooks"
        Me.tabQuickBooks.SelectedTabPage = Me.tbChecksAndBillPayments
        Me.tabQuickBooks.Size = New System.Drawing.Size(1119, 592)
        Me.tabQuickBooks.TabIndex = 2
        Me.tabQuickBooks.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbChecksAndBillPayments, Me.tbDepositsFromGuests, Me.tbQBTest})
        '
        'tbChecksAndBillPayments
        '
        Me.tbChecksAndBillPayments.Controls.Add(Me.GridControlChecksAndBillPayments)
        Me.tbChecksAndBillPayments.Controls.Add(Me.PanelControl6)
        Me.tbChecksAndBillPayments.Image = My.Resources.Resources.QB_CheckBillPayments16
        Me.tbChecksAndBillPayments.Name = "tbChecksAndBillPayments"
        Me.tbChecksAndBillPayments.Size = New System.Drawing.Size(1113, 561)
        Me.tbChecksAndBillPayments.Text = "Checks / Bill Payments"
        '
        'GridControlChecksAndBillPayments
        '
        Me.GridControlChecksAndBillPayments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlChecksAndBillPayments.Location = New System.Drawing.Point(0, 0)
        Me.GridControlChecksAndBillPayments.MainView = Me.GridViewChecksAndBillPayments
        Me.GridControlChecksAndBillPayments.Name = "GridControlChecksAndBillPayments"
        Me.GridControlChecksAndBillPayments.Size = New System.Drawing.Size(1113, 503)
        Me.GridControlChecksAndBillPayments.TabIndex = 0
        Me.GridControlChecksAndBillPayments.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewChecksAndBillPayments})
        '
        'GridViewChecksAndBillPayments
        '
        Me.GridViewChecksAndBillPayments.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDateInvoicePaid, Me.colCheckNumber, Me.colInvoiceAccount, Me.colInvoiceAmount})
        StyleFormatCondition1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseFont = True
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.colInvoiceAccount
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "Unknown"
        Me.GridViewChecksAndBillPayments.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridViewChecksAndBillPayments.GridControl = Me.GridControlChecksAndBillPayments
        Me.GridViewChecksAndBillPayments.Name = "GridViewChecksAndBillPayments"
        Me.GridViewChecksAndBillPayments.OptionsBehavior.Editable = False
        Me.GridViewChecksAndBillPayments.OptionsView.ColumnAutoWidth = False
        Me.GridViewChecksAndBillPayments.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewChecksAndBillPayments.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewChecksAndBillPayments.OptionsView.ShowGroupPanel = False
        Me.GridViewChecksAndBillPayments.OptionsView.ShowIndicator = False
        '
        'colDateInvoicePaid
        '
        Me.colDateInvoicePaid.Caption = "Date Invoice Paid"
        Me.colDateInvoicePaid.FieldName = "DateInvoicePaid"
        Me.colDateInvoicePaid.Name = "colDateInvoicePaid"
        Me.colDateInvoicePaid.Visible = True
        Me.colDateInvoicePaid.VisibleIndex = 0
        Me.colDateInvoicePaid.Width = 118
        '
        'colCheckNumber
        '
        Me.colCheckNumber.AppearanceCell.Options.UseTextOptions = True
        Me.colCheckNumber.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colCheckNumber.Caption = "Check Number"
        Me.colCheckNumber.FieldName = "CheckNumber"
        Me.colCheckNumber.Name = "colCheckNumber"
        Me.colCheckNumber.Visible = True
        Me.colCheckNumber.VisibleIndex = 1
        Me.colCheckNumber.Width = 95
        '
        'colInvoiceAmount
        '
        Me.colInvoiceAmount.AppearanceCell.Options.UseTextOptions = True
        Me.colInvoiceAmount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colInvoiceAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.colInvoiceAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colInvoiceAmount.Caption = "Amount"
        Me.colInvoiceAmount.DisplayFormat.FormatString = "0.00"
        Me.colInvoiceAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInvoiceAmount.FieldName = "Amount"
        Me.colInvoiceAmount.Name = "colInvoiceAmount"
        Me.colInvoiceAmount.Visible = True
        Me.colInvoiceAmount.VisibleIndex = 3
        Me.colInvoiceAmount.Width = 85
        '
        'tbDepositsFromGuests
        '
        Me.tbDepositsFromGuests.Controls.Add(Me.GridControlDepositsFromGuests)
        Me.tbDepositsFromGuests.Controls.Add(Me.PanelControl4)
        Me.tbDepositsFromGuests.Image = My.Resources.Resources.QB_DepositFromGuest16
        Me.tbDepositsFromGuests.Name = "tbDepositsFromGuests"
        Me.tbDepositsFromGuests.Size = New System.Drawing.Size(1113, 561)
        Me.tbDepositsFromGuests.Text = "Deposits"
        '
        'GridControlDepositsFromGuests
        '
        Me.GridControlDepositsFromGuests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlDepositsFromGuests.Location = New System.Drawing.Point(0, 0)
        Me.GridControlDepositsFromGuests.MainView = Me.GridViewDepositsFromGuests
        Me.GridControlDepositsFromGuests.Name = "GridControlDepositsFromGuests"
        Me.GridControlDepositsFromGuests.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1})
        Me.GridControlDepositsFromGuests.Size = New System.Drawing.Size(1113, 503)
        Me.GridControlDepositsFromGuests.TabIndex = 1
        Me.GridControlDepositsFromGuests.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDepositsFromGuests})
        '
        'GridViewDepositsFromGuests
        '
        Me.GridViewDepositsFromGuests.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPaymentDate, Me.colGuest, Me.colGuestPaymentsAccount, Me.colGuestPaymentAmount, Me.colGuestPaymentExported, Me.colGuestPaymentsPaymentType, Me.colGuestPaymentsPaymentMethod, Me.colGuestPaymentExportedBatchID, Me.GridColumn6})
        Me.GridViewDepositsFromGuests.GridControl = Me.GridControlDepositsFromGuests
        Me.GridViewDepositsFromGuests.GroupCount = 1
        Me.GridViewDepositsFromGuests.Name = "GridViewDepositsFromGuests"
        Me.GridViewDepositsFromGuests.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewDepositsFromGuests.OptionsBehavior.Editable = False
        Me.GridViewDepositsFromGuests.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewDepositsFromGuests.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewDepositsFromGuests.OptionsSelection.EnableAppearanceHideSelection = False
        Me.GridViewDepositsFromGuests.OptionsSelection.MultiSelect = True
        Me.GridViewDepositsFromGuests.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewDepositsFromGuests.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewDepositsFromGuests.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewDepositsFromGuests.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewDepositsFromGuests.OptionsView.ShowAutoFilterRow = True
        Me.GridViewDepositsFromGuests.OptionsView.ShowGroupedColumns = True
        Me.GridViewDepositsFromGuests.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colPaymentDate, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colPaymentDate
        '
        Me.colPaymentDate.Caption = "Date"
        Me.colPaymentDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colPaymentDate.DisplayFormat.FormatString = "d"
        Me.colPaymentDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colPaymentDate.FieldName = "PaymentDate"
        Me.colPaymentDate.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.[Date]
        Me.colPaymentDate.Name = "colPaymentDate"
        Me.colPaymentDate.OptionsColumn.AllowFocus = False
        Me.colPaymentDate.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colPaymentDate.Visible = True
        Me.colPaymentDate.VisibleIndex = 1
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'colGuest
        '
        Me.colGuest.Caption = "Guest"
        Me.colGuest.FieldName = "Details"
        Me.colGuest.Name = "colGuest"
        Me.colGuest.OptionsColumn.AllowFocus = False
        Me.colGuest.Visible = True
        Me.colGuest.VisibleIndex = 2
        '
        'colGuestPaymentsAccount
        '
        Me.colGuestPaymentsAccount.Caption = "Account"
        Me.colGuestPaymentsAccount.FieldName = "Account"
        Me.colGuestPaymentsAccount.Name = "colGuestPaymentsAccount"
        Me.colGuestPaymentsAccount.OptionsColumn.AllowFocus = False
        Me.colGuestPaymentsAccount.Visible = True
        Me.colGuestPaymentsAccount.VisibleIndex = 3
        '
        'colGuestPaymentAmount
        '
        Me.colGuestPaymentAmount.Caption = "Amount"
        Me.colGuestPaymentAmount.FieldName = "Amount"
        Me.colGuestPaymentAmount.Name = "colGuestPaymentAmount"
        Me.colGuestPaymentAmount.OptionsColumn.AllowFocus = False
        Me.colGuestPaymentAmount.Visible = True
        Me.colGuestPaymentAmount.VisibleIndex = 4
        '
        'colGuestPaymentExported
        '
        Me.colGuestPaymentExported.Caption = "Exported"
        Me.colGuestPaymentExported.DisplayFormat.FormatString = "d"
        Me.colGuestPaymentExported.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colGuestPaymentExported.FieldName = "Exported"
        Me.colGuestPaymentExported.Name = "colGuestPaymentExported"
        Me.colGuestPaymentExported.OptionsColumn.AllowFocus = False
        Me.colGuestPaymentExported.Visible = True
        Me.colGuestPaymentExported.VisibleIndex = 7
        '
        'colGuestPaymentsPaymentType
        '
        Me.colGuestPaymentsPaymentType.Caption = "Type"
        Me.colGuestPaymentsPaymentType.FieldName = "PaymentType"
        Me.colGuestPaymentsPaymentType.Name = "colGuestPaymentsPaymentType"
        Me.colGuestPaymentsPaymentType.OptionsColumn.AllowFocus = False
        Me.colGuestPaymentsPaymentType.Visible = True
        Me.colGuestPaymentsPaymentType.VisibleIndex = 5
        '
        'colGuestPaymentsPaymentMethod
        '
        Me.colGuestPaymentsPaymentMethod.Caption = "Method"
        Me.colGuestPaymentsPaymentMethod.FieldName = "PaymentMethod"
        Me.colGuestPaymentsPaymentMethod.Name = "colGuestPaymentsPaymentMethod"
        Me.colGuestPaymentsPaymentMethod.OptionsColumn.AllowFocus = False
        Me.colGuestPaymentsPaymentMethod.Visible = True
        Me.colGuestPaymentsPaymentMethod.VisibleIndex = 6
        '
        'colGuestPaymentExportedBatchID
        '
        Me.colGuestPaymentExportedBatchID.Caption = "Export Batch"
        Me.colGuestPaymentExportedBatchID.FieldName = "ExportedBatchID"
        Me.colGuestPaymentExportedBatchID.Name = "colGuestPaymentExportedBatchID"
        Me.colGuestPaymentExportedBatchID.OptionsColumn.AllowFocus = False
        Me.colGuestPaymentExportedBatchID.Visible = True
        Me.colGuestPaymentExportedBatchID.VisibleIndex = 8
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "ID"
        Me.GridColumn6.FieldName = "ID"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.AllowFocus = False
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.LabelControl13)
        Me.PanelControl4.Controls.Add(Me.cmbGuestPaymentsPayee)
        Me.PanelControl4.Controls.Add(Me.lblSelectedDepositsTotal)
        Me.PanelControl4.Controls.Add(Me.ckShowOnlyNotExportedDeposits)
        Me.PanelControl4.Controls.Add(Me.btnExportDeposits)
        Me.PanelControl4.Controls.Add(Me.btnGetDeposits)
        Me.PanelControl4.Controls.Add(Me.LabelControl4)
        Me.PanelControl4.Controls.Add(Me.dteDepositsFrom)
        Me.PanelControl4.Controls.Add(Me.LabelControl5)
        Me.PanelControl4.Controls.Add(Me.dteDepositsTo)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl4.Location = New System.Drawing.Point(0, 503)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1113, 58)
        Me.PanelControl4.TabIndex = 4
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(599, 9)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl13.TabIndex = 18
        Me.LabelControl13.Text = "Payee"
        '
        'cmbGuestPaymentsPayee
        '
        Me.cmbGuestPaymentsPayee.Location = New System.Drawing.Point(635, 6)
        Me.cmbGuestPaymentsPayee.Name = "cmbGuestPaymentsPayee"
        Me.cmbGuestPaymentsPayee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGuestPaymentsPayee.Properties.Sorted = True
        Me.cmbGuestPaymentsPayee.Size = New System.Drawing.Size(121, 20)
        Me.cmbGuestPaymentsPayee.TabIndex = 17
        '
        'lblSelectedDepositsTotal
        '
        Me.lblSelectedDepositsTotal.Location = New System.Drawing.Point(464, 32)
        Me.lblSelectedDepositsTotal.Name = "lblSelectedDepositsTotal"
        Me.lblSelectedDepositsTotal.Size = New System.Drawing.Size(31, 13)
        Me.lblSelectedDepositsTotal.TabIndex = 16
        Me.lblSelectedDepositsTotal.Text = "Total: "
        '
        'ckShowOnlyNotExportedDeposits
        '
        Me.ckShowOnlyNotExportedDeposits.EditValue = True
        Me.ckShowOnlyNotExportedDeposits.Location = New System.Drawing.Point(10, 32)
        Me.ckShowOnlyNotExportedDeposits.Name = "ckShowOnlyNotExportedDeposits"
        Me.ckShowOnlyNotExportedDeposits.Properties.Caption = "Show all entries not already exported regardless of dates above"
        Me.ckShowOnlyNotExportedDeposits.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckShowOnlyNotExportedDeposits.Size = New System.Drawing.Size(405, 19)
        Me.ckShowOnlyNotExportedDeposits.TabIndex = 15
        '
        'btnExportDeposits
        '
        Me.btnExportDeposits.Location = New System.Drawing.Point(704, 31)
        Me.btnExportDeposits.Name = "btnExportDeposits"
        Me.btnExportDeposits.Size = New System.Drawing.Size(52, 20)
        Me.btnExportDeposits.TabIndex = 14
        Me.btnExportDeposits.Text = "Export"
        '
        'btnGetDeposits
        '
        Me.btnGetDeposits.Location = New System.Drawing.Point(460, 6)
        Me.btnGetDeposits.Name = "btnGetDeposits"
        Me.btnGetDeposits.Size = New System.Drawing.Size(52, 20)
        Me.btnGetDeposits.TabIndex = 13
        Me.btnGetDeposits.Text = "View"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(10, 11)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl4.TabIndex = 12
        Me.LabelControl4.Text = "Start Date"
        '
        'dteDepositsFrom
        '
        Me.dteDepositsFrom.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "QuickBooksExportStartDate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dteDepositsFrom.EditValue = New Date(2011, 7, 1, 0, 0, 0, 0)
        Me.dteDepositsFrom.Location = New System.Drawing.Point(65, 6)
        Me.dteDepositsFrom.Name = "dteDepositsFrom"
        Me.dteDepositsFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteDepositsFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDepositsFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteDepositsFrom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dteDepositsFrom.Size = New System.Drawing.Size(132, 20)
        Me.dteDepositsFrom.TabIndex = 11
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(235, 11)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl5.TabIndex = 10
        Me.LabelControl5.Text = "End Date"
        '
        'dteDepositsTo
        '
        Me.dteDepositsTo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "QuickBooksExportEndDate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dteDepositsTo.EditValue = New Date(2011, 7, 31, 0, 0, 0, 0)
        Me.dteDepositsTo.Location = New System.Drawing.Point(284, 6)
        Me.dteDepositsTo.Name = "dteDepositsTo"
        Me.dteDepositsTo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteDepositsTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDepositsTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteDepositsTo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dteDepositsTo.Size = New System.Drawing.Size(132, 20)
        Me.dteDepositsTo.TabIndex = 9
        '
        'tbQBTest
        '
        Me.tbQBTest.Controls.Add(Me.GridControlQB)
        Me.tbQBTest.Controls.Add(Me.PanelControl5)
        Me.tbQBTest.Name = "tbQBTest"
        Me.tbQBTest.Size = New System.Drawing.Size(1113, 561)
        Me.tbQBTest.Text = "QB Test"
        '
        'GridControlQB
        '
        Me.GridControlQB.DataSource = Me.BSQB
        Me.GridControlQB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlQB.Location = New System.Drawing.Point(0, 0)
        Me.GridControlQB.MainView = Me.GridViewQB
        Me.GridControlQB.Name = "GridControlQB"
        Me.GridControlQB.Size = New System.Drawing.Size(1113, 504)
        Me.GridControlQB.TabIndex = 0
        Me.GridControlQB.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewQB})
        '
        'GridViewQB
        '
        Me.GridViewQB.GridControl = Me.GridControlQB
        Me.GridViewQB.Name = "GridViewQB"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.txtAmount)
        Me.PanelControl5.Controls.Add(Me.txtDescription)
        Me.PanelControl5.Controls.Add(Me.LabelControl12)
        Me.PanelControl5.Controls.Add(Me.LabelControl11)
        Me.PanelControl5.Controls.Add(Me.cmbBankAccount)
        Me.PanelControl5.Controls.Add(Me.cmbQBAccount)
        Me.PanelControl5.Controls.Add(Me.LabelControl10)
        Me.PanelControl5.Controls.Add(Me.LabelControl9)
        Me.PanelControl5.Controls.Add(Me.btnTestQBAddDeposit)
        Me.PanelControl5.Controls.Add(Me.btnTestQBAccounts)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl5.Location = New System.Drawing.Point(0, 504)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1113, 57)
        Me.PanelControl5.TabIndex = 1
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(633, 34)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(84, 20)
        Me.txtAmount.TabIndex = 9
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(633, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(195, 20)
        Me.txtDescription.TabIndex = 8
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(574, 35)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl12.TabIndex = 7
        Me.LabelControl12.Text = "Amount"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(574, 11)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl11.TabIndex = 6
        Me.LabelControl11.Text = "Description"
        '
        'cmbBankAccount
        '
        Me.cmbBankAccount.Location = New System.Drawing.Point(422, 8)
        Me.cmbBankAccount.Name = "cmbBankAccount"
        Me.cmbBankAccount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBankAccount.Size = New System.Drawing.Size(131, 20)
        Me.cmbBankAccount.TabIndex = 5
        '
        'cmbQBAccount
        '
        Me.cmbQBAccount.Location = New System.Drawing.Point(422, 32)
        Me.cmbQBAccount.Name = "cmbQBAccount"
        Me.cmbQBAccount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbQBAccount.Size = New System.Drawing.Size(131, 20)
        Me.cmbQBAccount.TabIndex = 4
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(288, 35)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl10.TabIndex = 3
        Me.LabelControl10.Text = "Account / Category"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(288, 11)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl9.TabIndex = 2
        Me.LabelControl9.Text = "Bank Account"
        '
        'btnTestQBAddDeposit
        '
        Me.btnTestQBAddDeposit.Location = New System.Drawing.Point(745, 36)
        Me.btnTestQBAddDeposit.Name = "btnTestQBAddDeposit"
        Me.btnTestQBAddDeposit.Size = New System.Drawing.Size(83, 18)
        Me.btnTestQBAddDeposit.TabIndex = 1
        Me.btnTestQBAddDeposit.Text = "Add deposit"
        '
        'btnTestQBAccounts
        '
        Me.btnTestQBAccounts.Location = New System.Drawing.Point(22, 17)
        Me.btnTestQBAccounts.Name = "btnTestQBAccounts"
        Me.btnTestQBAccounts.Size = New System.Drawing.Size(89, 21)
        Me.btnTestQBAccounts.TabIndex = 0
        Me.btnTestQBAccounts.Text = "Accounts"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.btnExportQBData)
        Me.PanelControl3.Controls.Add(Me.btnLoadQBReport)
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Controls.Add(Me.dteStartDate)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Controls.Add(Me.dteEndDate)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 592)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1119, 58)
        Me.PanelControl3.TabIndex = 3
        '
        'btnExportQBData
        '
        Me.btnExportQBData.Location = New System.Drawing.Point(551, 6)
        Me.btnExportQBData.Name = "btnExportQBData"
        Me.btnExportQBData.Size = New System.Drawing.Size(52, 20)
        Me.btnExportQBData.TabIndex = 14
        Me.btnExportQBData.Text = "Export"
        '
        'btnLoadQBReport
        '
        Me.btnLoadQBReport.Location = New System.Drawing.Point(460, 6)
        Me.btnLoadQBReport.Name = "btnLoadQBReport"
        Me.btnLoadQBReport.Size = New System.Drawing.Size(52, 20)
        Me.btnLoadQBReport.TabIndex = 13
        Me.btnLoadQBReport.Text = "View"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 11)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl3.TabIndex = 12
        Me.LabelControl3.Text = "Start Date"
        '
        'dteStartDate
        '
        Me.dteStartDate.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "QuickBooksExportStartDate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dteStartDate.EditValue = New Date(2011, 7, 1, 0, 0, 0, 0)
        Me.dteStartDate.Enabled = False
        Me.dteStartDate.Location = New System.Drawing.Point(65, 6)
        Me.dteStartDate.Name = "dteStartDate"
        Me.dteStartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteStartDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dteStartDate.Size = New System.Drawing.Size(132, 20)
        Me.dteStartDate.TabIndex = 11
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(235, 11)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl2.TabIndex = 10
        Me.LabelControl2.Text = "End Date"
        '
        'dteEndDate
        '
        Me.dteEndDate.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "QuickBooksExportEndDate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dteEndDate.EditValue = New Date(2011, 7, 31, 0, 0, 0, 0)
        Me.dteEndDate.Enabled = False
        Me.dteEndDate.Location = New System.Drawing.Point(284, 6)
        Me.dteEndDate.Name = "dteEndDate"
        Me.dteEndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEndDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dteEndDate.Size = New System.Drawing.Size(132, 20)
        Me.dteEndDate.TabIndex = 9
        '
        'tbSettings
        '
        Me.tbSettings.Controls.Add(Me.LabelControl8)
        Me.tbSettings.Controls.Add(Me.dteAccountsModuleStartDate)
        Me.tbSettings.Controls.Add(Me.LabelControl7)
        Me.tbSettings.Controls.Add(Me.LabelControl6)
        Me.tbSettings.Controls.Add(Me.radAccountsExportType)
        Me.tbSettings.Controls.Add(Me.LabelControl1)
        Me.tbSettings.Controls.Add(Me.radDisbursementRule)
        Me.tbSettings.Image = CType(resources.GetObject("tbSettings.Image"), System.Drawing.Image)
        Me.tbSettings.Name = "tbSettings"
        Me.tbSettings.Size = New System.Drawing.Size(1119, 650)
        Me.tbSettings.Text = "Settings"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(23, 259)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(248, 13)
        Me.LabelControl8.TabIndex = 6
        Me.LabelControl8.Text = "Entries before this date will not be visible for export"
        '
        'dteAccountsModuleStartDate
        '
        Me.dteAccountsModuleStartDate.EditValue = Nothing
        Me.dteAccountsModuleStartDate.Location = New System.Drawing.Point(285, 242)
        Me.dteAccountsModuleStartDate.Name = "dteAccountsModuleStartDate"
        Me.dteAccountsModuleStartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteAccountsModuleStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAccountsModuleStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAccountsModuleStartDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dteAccountsModuleStartDate.Size = New System.Drawing.Size(122, 20)
        Me.dteAccountsModuleStartDate.TabIndex = 5
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(23, 240)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(134, 13)
        Me.LabelControl7.TabIndex = 4
        Me.LabelControl7.Text = "Accounts Module Start Date"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(23, 134)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl6.TabIndex = 3
        Me.LabelControl6.Text = "Export format"
        '
        'radAccountsExportType
        '
        Me.radAccountsExportType.EditValue = 0
        Me.radAccountsExportType.Location = New System.Drawing.Point(23, 153)
        Me.radAccountsExportType.Name = "radAccountsExportType"
        Me.radAccountsExportType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Quick Books"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Standard CSV"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Peach Tree")})
        Me.radAccountsExportType.Size = New System.Drawing.Size(384, 68)
        Me.radAccountsExportType.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(23, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(211, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Select rule when to disburse booking income"
        '
        'radDisbursementRule
        '
        Me.radDisbursementRule.EditValue = 0
        Me.radDisbursementRule.Location = New System.Drawing.Point(23, 34)
        Me.radDisbursementRule.Name = "radDisbursementRule"
        Me.radDisbursementRule.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Arrival date has passed, regardless of payment amount received"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Arrival date has passed and payments received >= Booking Total"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Departure date has passed, regardless of payment amount received"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Departure date has passed and payments received >= Booking Total")})
        Me.radDisbursementRule.Size = New System.Drawing.Size(384, 84)
        Me.radDisbursementRule.TabIndex = 0
        '
        'SaveCSVFile
        '
        Me.SaveCSVFile.DefaultExt = "csv"
        Me.SaveCSVFile.Filter = "CSV Files|*.csv"
        Me.SaveCSVFile.Title = "Export to CSV File"
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.LabelControl14)
        Me.PanelControl6.Controls.Add(Me.cmbBillsPayee)
        Me.PanelControl6.Controls.Add(Me.lblSelectedChecksTotal)
        Me.PanelControl6.Controls.Add(Me.ckShowOnlyNotExportedChecks)
        Me.PanelControl6.Controls.Add(Me.btnExportChecks)
        Me.PanelControl6.Controls.Add(Me.btnGetChecks)
        Me.PanelControl6.Controls.Add(Me.LabelControl16)
        Me.PanelControl6.Controls.Add(Me.dteChecksFrom)
        Me.PanelControl6.Controls.Add(Me.LabelControl17)
        Me.PanelControl6.Controls.Add(Me.dteChecksTo)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl6.Location = New System.Drawing.Point(0, 503)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1113, 58)
        Me.PanelControl6.TabIndex = 5
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(599, 9)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl14.TabIndex = 18
        Me.LabelControl14.Text = "Payee"
        '
        'cmbBillsPayee
        '
        Me.cmbBillsPayee.Location = New System.Drawing.Point(635, 6)
        Me.cmbBillsPayee.Name = "cmbBillsPayee"
        Me.cmbBillsPayee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBillsPayee.Properties.Sorted = True
        Me.cmbBillsPayee.Size = New System.Drawing.Size(121, 20)
        Me.cmbBillsPayee.TabIndex = 17
        '
        'lblSelectedChecksTotal
        '
        Me.lblSelectedChecksTotal.Location = New System.Drawing.Point(464, 32)
        Me.lblSelectedChecksTotal.Name = "lblSelectedChecksTotal"
        Me.lblSelectedChecksTotal.Size = New System.Drawing.Size(31, 13)
        Me.lblSelectedChecksTotal.TabIndex = 16
        Me.lblSelectedChecksTotal.Text = "Total: "
        '
        'ckShowOnlyNotExportedChecks
        '
        Me.ckShowOnlyNotExportedChecks.EditValue = True
        Me.ckShowOnlyNotExportedChecks.Location = New System.Drawing.Point(10, 32)
        Me.ckShowOnlyNotExportedChecks.Name = "ckShowOnlyNotExportedChecks"
        Me.ckShowOnlyNotExportedChecks.Properties.Caption = "Show all entries not already exported regardless of dates above"
        Me.ckShowOnlyNotExportedChecks.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckShowOnlyNotExportedChecks.Size = New System.Drawing.Size(405, 19)
        Me.ckShowOnlyNotExportedChecks.TabIndex = 15
        '
        'btnExportChecks
        '
        Me.btnExportChecks.Location = New System.Drawing.Point(704, 31)
        Me.btnExportChecks.Name = "btnExportChecks"
        Me.btnExportChecks.Size = New System.Drawing.Size(52, 20)
        Me.btnExportChecks.TabIndex = 14
        Me.btnExportChecks.Text = "Export"
        '
        'btnGetChecks
        '
        Me.btnGetChecks.Location = New System.Drawing.Point(460, 6)
        Me.btnGetChecks.Name = "btnGetChecks"
        Me.btnGetChecks.Size = New System.Drawing.Size(52, 20)
        Me.btnGetChecks.TabIndex = 13
        Me.btnGetChecks.Text = "View"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(10, 11)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl16.TabIndex = 12
        Me.LabelControl16.Text = "Start Date"
        '
        'dteChecksFrom
        '
        Me.dteChecksFrom.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "QuickBooksExportStartDate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dteChecksFrom.EditValue = New Date(2011, 7, 1, 0, 0, 0, 0)
        Me.dteChecksFrom.Location = New System.Drawing.Point(65, 6)
        Me.dteChecksFrom.Name = "dteChecksFrom"
        Me.dteChecksFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteChecksFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteChecksFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteChecksFrom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dteChecksFrom.Size = New System.Drawing.Size(132, 20)
        Me.dteChecksFrom.TabIndex = 11
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(235, 11)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl17.TabIndex = 10
        Me.LabelControl17.Text = "End Date"
        '
        'dteChecksTo
        '
        Me.dteChecksTo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "QuickBooksExportEndDate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dteChecksTo.EditValue = New Date(2011, 7, 31, 0, 0, 0, 0)
        Me.dteChecksTo.Location = New System.Drawing.Point(284, 6)
        Me.dteChecksTo.Name = "dteChecksTo"
        Me.dteChecksTo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteChecksTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteChecksTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteChecksTo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dteChecksTo.Size = New System.Drawing.Size(132, 20)
        Me.dteChecksTo.TabIndex = 9
        '
        'PanelAccountingModule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabAccountingModule)
        Me.Name = "PanelAccountingModule"
        Me.Size = New System.Drawing.Size(1432, 767)
        CType(Me.tabAccountingModule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAccountingModule.ResumeLayout(False)
        Me.tbDisbursement.ResumeLayout(False)
        CType(Me.GridDisburse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDisburse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.tbExports.ResumeLayout(False)
        CType(Me.tabQuickBooks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabQuickBooks.ResumeLayout(False)
        Me.tbChecksAndBillPayments.ResumeLayout(False)
        CType(Me.GridControlChecksAndBillPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewChecksAndBillPayments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDepositsFromGuests.ResumeLayout(False)
        CType(Me.GridControlDepositsFromGuests, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDepositsFromGuests, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.cmbGuestPaymentsPayee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowOnlyNotExportedDeposits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDepositsFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDepositsFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDepositsTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDepositsTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbQBTest.ResumeLayout(False)
        CType(Me.GridControlQB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSQB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewQB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBankAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbQBAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.dteStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSettings.ResumeLayout(False)
        Me.tbSettings.PerformLayout()
        CType(Me.dteAccountsModuleStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAccountsModuleStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radAccountsExportType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDisbursementRule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSAccountModuleSettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.cmbBillsPayee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowOnlyNotExportedChecks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteChecksFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteChecksFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteChecksTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteChecksTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabAccountingModule As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbDisbursement As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridDisburse As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewDisburse As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tbSettings As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents radDisbursementRule As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents btnGetBookingsToDisburse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BSAccountModuleSettings As System.Windows.Forms.BindingSource
    Friend WithEvents tbExports As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabQuickBooks As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbChecksAndBillPayments As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControlChecksAndBillPayments As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewChecksAndBillPayments As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDateInvoicePaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCheckNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceAccount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tbDepositsFromGuests As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControlDepositsFromGuests As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewDepositsFromGuests As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnExportQBData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLoadQBReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SaveCSVFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ckShowOnlyNotExportedDeposits As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnExportDeposits As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGetDeposits As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteDepositsFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteDepositsTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents colPaymentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colGuest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGuestPaymentsAccount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGuestPaymentAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGuestPaymentExported As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGuestPaymentExportedBatchID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblSelectedDepositsTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents radAccountsExportType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents dteAccountsModuleStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tbQBTest As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControlQB As DevExpress.XtraGrid.GridControl
    Friend WithEvents BSQB As System.Windows.Forms.BindingSource
    Friend WithEvents GridViewQB As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnTestQBAccounts As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTestQBAddDeposit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbQBAccount As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBankAccount As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colGuestPaymentsPaymentType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGuestPaymentsPaymentMethod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbGuestPaymentsPayee As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBillsPayee As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblSelectedChecksTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckShowOnlyNotExportedChecks As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnExportChecks As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGetChecks As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteChecksFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteChecksTo As DevExpress.XtraEditors.DateEdit
End Class
