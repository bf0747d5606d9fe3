<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPayOwners
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPayOwners))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.colSelected = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ckSelected = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.btnPrintChecks = New DevExpress.XtraEditors.SimpleButton()
        Me.ckIncludeCheckNumber = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCheckNumberFrom = New DevExpress.XtraEditors.TextEdit()
        Me.btnAutoNumberChecks = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.radBalanceDate = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSelectAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClearAll = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.GridProperties = New DevExpress.XtraGrid.GridControl()
        Me.BSProperties = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewProperties = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPropertyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMonthEndDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTodaysBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCheckPayableTo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMinOwnerAccountBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOwedToOwner = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmountToPayOwner = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colCheckNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtCheckNumber = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.WinExplorerView1 = New DevExpress.XtraGrid.Views.WinExplorer.WinExplorerView()
        CType(Me.ckSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.ckIncludeCheckNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtCheckNumberFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.radBalanceDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheckNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WinExplorerView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colSelected
        '
        Me.colSelected.AppearanceHeader.Options.UseTextOptions = True
        Me.colSelected.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSelected.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.colSelected.Caption = "X"
        Me.colSelected.ColumnEdit = Me.ckSelected
        Me.colSelected.FieldName = "Selected"
        Me.colSelected.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colSelected.Name = "colSelected"
        Me.colSelected.OptionsColumn.FixedWidth = True
        Me.colSelected.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colSelected.Visible = True
        Me.colSelected.VisibleIndex = 0
        Me.colSelected.Width = 30
        '
        'ckSelected
        '
        Me.ckSelected.AutoHeight = False
        Me.ckSelected.Caption = "Check"
        Me.ckSelected.Name = "ckSelected"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GroupControl4)
        Me.PanelControl1.Controls.Add(Me.GroupControl3)
        Me.PanelControl1.Controls.Add(Me.GroupControl2)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 354)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(919, 112)
        Me.PanelControl1.TabIndex = 0
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImage = CType(resources.GetObject("GroupControl4.CaptionImage"), System.Drawing.Image)
        Me.GroupControl4.Controls.Add(Me.btnPrintChecks)
        Me.GroupControl4.Controls.Add(Me.ckIncludeCheckNumber)
        Me.GroupControl4.Location = New System.Drawing.Point(408, 6)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(154, 102)
        Me.GroupControl4.TabIndex = 15
        Me.GroupControl4.Text = "Print Checks"
        '
        'btnPrintChecks
        '
        Me.btnPrintChecks.Image = CType(resources.GetObject("btnPrintChecks.Image"), System.Drawing.Image)
        Me.btnPrintChecks.Location = New System.Drawing.Point(87, 75)
        Me.btnPrintChecks.Name = "btnPrintChecks"
        Me.btnPrintChecks.Size = New System.Drawing.Size(59, 22)
        Me.btnPrintChecks.TabIndex = 1
        Me.btnPrintChecks.Text = "Print"
        '
        'ckIncludeCheckNumber
        '
        Me.ckIncludeCheckNumber.Location = New System.Drawing.Point(16, 37)
        Me.ckIncludeCheckNumber.Name = "ckIncludeCheckNumber"
        Me.ckIncludeCheckNumber.Properties.Caption = "Print check number?"
        Me.ckIncludeCheckNumber.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckIncludeCheckNumber.Size = New System.Drawing.Size(130, 19)
        Me.ckIncludeCheckNumber.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImage = CType(resources.GetObject("GroupControl3.CaptionImage"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.LabelControl1)
        Me.GroupControl3.Controls.Add(Me.txtCheckNumberFrom)
        Me.GroupControl3.Controls.Add(Me.btnAutoNumberChecks)
        Me.GroupControl3.Location = New System.Drawing.Point(256, 6)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(146, 102)
        Me.GroupControl3.TabIndex = 14
        Me.GroupControl3.Text = "Auto-number Checks"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(15, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(95, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Initial check number"
        '
        'txtCheckNumberFrom
        '
        Me.txtCheckNumberFrom.Location = New System.Drawing.Point(37, 49)
        Me.txtCheckNumberFrom.Name = "txtCheckNumberFrom"
        Me.txtCheckNumberFrom.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCheckNumberFrom.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCheckNumberFrom.Properties.Mask.EditMask = "n0"
        Me.txtCheckNumberFrom.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCheckNumberFrom.Size = New System.Drawing.Size(95, 20)
        Me.txtCheckNumberFrom.TabIndex = 1
        '
        'btnAutoNumberChecks
        '
        Me.btnAutoNumberChecks.Enabled = False
        Me.btnAutoNumberChecks.Image = CType(resources.GetObject("btnAutoNumberChecks.Image"), System.Drawing.Image)
        Me.btnAutoNumberChecks.Location = New System.Drawing.Point(70, 75)
        Me.btnAutoNumberChecks.Name = "btnAutoNumberChecks"
        Me.btnAutoNumberChecks.Size = New System.Drawing.Size(62, 22)
        Me.btnAutoNumberChecks.TabIndex = 2
        Me.btnAutoNumberChecks.Text = "OK"
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImage = CType(resources.GetObject("GroupControl2.CaptionImage"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.btnRefresh)
        Me.GroupControl2.Controls.Add(Me.radBalanceDate)
        Me.GroupControl2.Location = New System.Drawing.Point(109, 5)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(141, 103)
        Me.GroupControl2.TabIndex = 13
        Me.GroupControl2.Text = "Use Balance From"
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(56, 76)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(76, 22)
        Me.btnRefresh.TabIndex = 0
        Me.btnRefresh.Text = "Refresh"
        '
        'radBalanceDate
        '
        Me.radBalanceDate.EditValue = 1
        Me.radBalanceDate.Location = New System.Drawing.Point(5, 24)
        Me.radBalanceDate.Name = "radBalanceDate"
        Me.radBalanceDate.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Today"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Last closed month")})
        Me.radBalanceDate.Size = New System.Drawing.Size(127, 45)
        Me.radBalanceDate.TabIndex = 1
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImage = CType(resources.GetObject("GroupControl1.CaptionImage"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.SimpleButton1)
        Me.GroupControl1.Controls.Add(Me.btnSelectAll)
        Me.GroupControl1.Controls.Add(Me.btnClearAll)
        Me.GroupControl1.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(98, 103)
        Me.GroupControl1.TabIndex = 12
        Me.GroupControl1.Text = "Selection"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(5, 25)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(86, 22)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Text = "Select $ > 0"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Image = CType(resources.GetObject("btnSelectAll.Image"), System.Drawing.Image)
        Me.btnSelectAll.Location = New System.Drawing.Point(5, 51)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(86, 22)
        Me.btnSelectAll.TabIndex = 1
        Me.btnSelectAll.Text = "Select All"
        '
        'btnClearAll
        '
        Me.btnClearAll.Image = CType(resources.GetObject("btnClearAll.Image"), System.Drawing.Image)
        Me.btnClearAll.Location = New System.Drawing.Point(5, 76)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.Size = New System.Drawing.Size(86, 22)
        Me.btnClearAll.TabIndex = 2
        Me.btnClearAll.Text = "Clear"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnClose)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(834, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(83, 108)
        Me.PanelControl2.TabIndex = 8
        '
        'btnClose
        '
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(7, 79)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(73, 22)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'GridProperties
        '
        Me.GridProperties.DataSource = Me.BSProperties
        Me.GridProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProperties.Location = New System.Drawing.Point(0, 0)
        Me.GridProperties.MainView = Me.GridViewProperties
        Me.GridProperties.Name = "GridProperties"
        Me.GridProperties.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.txtCheckNumber, Me.ckSelected})
        Me.GridProperties.Size = New System.Drawing.Size(919, 354)
        Me.GridProperties.TabIndex = 1
        Me.GridProperties.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewProperties, Me.WinExplorerView1})
        '
        'GridViewProperties
        '
        Me.GridViewProperties.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewProperties.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridViewProperties.ColumnPanelRowHeight = 50
        Me.GridViewProperties.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSelected, Me.colPropertyID, Me.colMCPropertyName, Me.colMonthEndDate, Me.colBalance, Me.colTodaysBalance, Me.colCheckPayableTo, Me.colMinOwnerAccountBalance, Me.colOwedToOwner, Me.colAmountToPayOwner, Me.colCheckNumber})
        StyleFormatCondition1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition1.Appearance.Options.UseFont = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.colSelected
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = True
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition2.Expression = "[Selected] == True And [AmountToPayOwner] <= 0"
        Me.GridViewProperties.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.GridViewProperties.GridControl = Me.GridProperties
        Me.GridViewProperties.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AmountToPayOwner", Me.colAmountToPayOwner, "0.00")})
        Me.GridViewProperties.Name = "GridViewProperties"
        Me.GridViewProperties.OptionsCustomization.AllowSort = False
        Me.GridViewProperties.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewProperties.OptionsView.ColumnAutoWidth = False
        Me.GridViewProperties.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewProperties.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewProperties.OptionsView.ShowAutoFilterRow = True
        Me.GridViewProperties.OptionsView.ShowFooter = True
        Me.GridViewProperties.OptionsView.ShowGroupPanel = False
        Me.GridViewProperties.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colMCPropertyName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colPropertyID
        '
        Me.colPropertyID.AppearanceCell.Options.UseTextOptions = True
        Me.colPropertyID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colPropertyID.AppearanceHeader.Options.UseTextOptions = True
        Me.colPropertyID.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.colPropertyID.FieldName = "PropertyID"
        Me.colPropertyID.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colPropertyID.Name = "colPropertyID"
        Me.colPropertyID.OptionsColumn.AllowEdit = False
        Me.colPropertyID.OptionsColumn.AllowFocus = False
        Me.colPropertyID.OptionsColumn.FixedWidth = True
        Me.colPropertyID.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.colPropertyID.Visible = True
        Me.colPropertyID.VisibleIndex = 1
        Me.colPropertyID.Width = 70
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.AppearanceHeader.Options.UseTextOptions = True
        Me.colMCPropertyName.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.colMCPropertyName.Caption = "Property Name"
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.OptionsColumn.AllowEdit = False
        Me.colMCPropertyName.OptionsColumn.AllowFocus = False
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.VisibleIndex = 2
        Me.colMCPropertyName.Width = 122
        '
        'colMonthEndDate
        '
        Me.colMonthEndDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colMonthEndDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.colMonthEndDate.Caption = "Last closed month"
        Me.colMonthEndDate.FieldName = "MonthEndDate"
        Me.colMonthEndDate.Name = "colMonthEndDate"
        Me.colMonthEndDate.OptionsColumn.AllowEdit = False
        Me.colMonthEndDate.OptionsColumn.AllowFocus = False
        Me.colMonthEndDate.Visible = True
        Me.colMonthEndDate.VisibleIndex = 4
        Me.colMonthEndDate.Width = 99
        '
        'colBalance
        '
        Me.colBalance.AppearanceCell.Options.UseTextOptions = True
        Me.colBalance.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBalance.AppearanceHeader.Options.UseTextOptions = True
        Me.colBalance.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBalance.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.colBalance.Caption = "Balance at last closed month"
        Me.colBalance.DisplayFormat.FormatString = "0.00"
        Me.colBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBalance.FieldName = "Balance"
        Me.colBalance.Name = "colBalance"
        Me.colBalance.OptionsColumn.AllowEdit = False
        Me.colBalance.OptionsColumn.AllowFocus = False
        Me.colBalance.OptionsColumn.FixedWidth = True
        Me.colBalance.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colBalance.Visible = True
        Me.colBalance.VisibleIndex = 5
        Me.colBalance.Width = 83
        '
        'colTodaysBalance
        '
        Me.colTodaysBalance.AppearanceCell.Options.UseTextOptions = True
        Me.colTodaysBalance.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTodaysBalance.AppearanceHeader.Options.UseTextOptions = True
        Me.colTodaysBalance.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTodaysBalance.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.colTodaysBalance.Caption = "Today's balance"
        Me.colTodaysBalance.DisplayFormat.FormatString = "0.00"
        Me.colTodaysBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTodaysBalance.FieldName = "TodaysBalance"
        Me.colTodaysBalance.Name = "colTodaysBalance"
        Me.colTodaysBalance.OptionsColumn.AllowEdit = False
        Me.colTodaysBalance.OptionsColumn.AllowFocus = False
        Me.colTodaysBalance.Visible = True
        Me.colTodaysBalance.VisibleIndex = 6
        Me.colTodaysBalance.Width = 81
        '
        'colCheckPayableTo
        '
        Me.colCheckPayableTo.AppearanceHeader.Options.UseTextOptions = True
        Me.colCheckPayableTo.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.colCheckPayableTo.FieldName = "CheckPayableTo"
        Me.colCheckPayableTo.Name = "colCheckPayableTo"
        Me.colCheckPayableTo.OptionsColumn.AllowEdit = False
        Me.colCheckPayableTo.OptionsColumn.AllowFocus = False
        Me.colCheckPayableTo.Visible = True
        Me.colCheckPayableTo.VisibleIndex = 3
        Me.colCheckPayableTo.Width = 106
        '
        'colMinOwnerAccountBalance
        '
        Me.colMinOwnerAccountBalance.AppearanceCell.Options.UseTextOptions = True
        Me.colMinOwnerAccountBalance.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMinOwnerAccountBalance.AppearanceHeader.Options.UseTextOptions = True
        Me.colMinOwnerAccountBalance.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMinOwnerAccountBalance.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.colMinOwnerAccountBalance.DisplayFormat.FormatString = "0.00"
        Me.colMinOwnerAccountBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMinOwnerAccountBalance.FieldName = "MinOwnerAccountBalance"
        Me.colMinOwnerAccountBalance.Name = "colMinOwnerAccountBalance"
        Me.colMinOwnerAccountBalance.OptionsColumn.AllowEdit = False
        Me.colMinOwnerAccountBalance.OptionsColumn.AllowFocus = False
        Me.colMinOwnerAccountBalance.Visible = True
        Me.colMinOwnerAccountBalance.VisibleIndex = 7
        Me.colMinOwnerAccountBalance.Width = 83
        '
        'colOwedToOwner
        '
        Me.colOwedToOwner.AppearanceCell.Options.UseTextOptions = True
        Me.colOwedToOwner.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colOwedToOwner.AppearanceHeader.Options.UseTextOptions = True
        Me.colOwedToOwner.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colOwedToOwner.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.colOwedToOwner.DisplayFormat.FormatString = "0.00"
        Me.colOwedToOwner.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOwedToOwner.FieldName = "OwedToOwner"
        Me.colOwedToOwner.Name = "colOwedToOwner"
        Me.colOwedToOwner.OptionsColumn.AllowEdit = False
        Me.colOwedToOwner.OptionsColumn.AllowFocus = False
        Me.colOwedToOwner.Visible = True
        Me.colOwedToOwner.VisibleIndex = 8
        Me.colOwedToOwner.Width = 68
        '
        'colAmountToPayOwner
        '
        Me.colAmountToPayOwner.AppearanceCell.Options.UseTextOptions = True
        Me.colAmountToPayOwner.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAmountToPayOwner.AppearanceHeader.Options.UseTextOptions = True
        Me.colAmountToPayOwner.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAmountToPayOwner.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.colAmountToPayOwner.Caption = "Amount to Pay"
        Me.colAmountToPayOwner.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colAmountToPayOwner.DisplayFormat.FormatString = "0.00"
        Me.colAmountToPayOwner.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmountToPayOwner.FieldName = "AmountToPayOwner"
        Me.colAmountToPayOwner.Name = "colAmountToPayOwner"
        Me.colAmountToPayOwner.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colAmountToPayOwner.Visible = True
        Me.colAmountToPayOwner.VisibleIndex = 9
        Me.colAmountToPayOwner.Width = 70
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Mask.EditMask = "f2"
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'colCheckNumber
        '
        Me.colCheckNumber.AppearanceCell.Options.UseTextOptions = True
        Me.colCheckNumber.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colCheckNumber.AppearanceHeader.Options.UseTextOptions = True
        Me.colCheckNumber.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colCheckNumber.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.colCheckNumber.Caption = "Check #"
        Me.colCheckNumber.ColumnEdit = Me.txtCheckNumber
        Me.colCheckNumber.FieldName = "CheckNumber"
        Me.colCheckNumber.Name = "colCheckNumber"
        Me.colCheckNumber.Visible = True
        Me.colCheckNumber.VisibleIndex = 10
        Me.colCheckNumber.Width = 67
        '
        'txtCheckNumber
        '
        Me.txtCheckNumber.AutoHeight = False
        Me.txtCheckNumber.Mask.EditMask = "n0"
        Me.txtCheckNumber.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCheckNumber.Name = "txtCheckNumber"
        '
        'WinExplorerView1
        '
        Me.WinExplorerView1.GridControl = Me.GridProperties
        Me.WinExplorerView1.Name = "WinExplorerView1"
        '
        'frmPayOwners
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(919, 466)
        Me.Controls.Add(Me.GridProperties)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(935, 500)
        Me.Name = "frmPayOwners"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pay Owners"
        CType(Me.ckSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.ckIncludeCheckNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtCheckNumberFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.radBalanceDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheckNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WinExplorerView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridProperties As DevExpress.XtraGrid.GridControl
    Friend WithEvents BSProperties As System.Windows.Forms.BindingSource
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WinExplorerView1 As DevExpress.XtraGrid.Views.WinExplorer.WinExplorerView
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridViewProperties As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPropertyID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMCPropertyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonthEndDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCheckPayableTo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMinOwnerAccountBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOwedToOwner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmountToPayOwner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCheckNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtCheckNumber As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colSelected As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ckSelected As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btnAutoNumberChecks As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCheckNumberFrom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnClearAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSelectAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ckIncludeCheckNumber As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintChecks As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents radBalanceDate As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents colTodaysBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
End Class
