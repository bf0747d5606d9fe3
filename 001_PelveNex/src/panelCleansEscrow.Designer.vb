<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelCleansEscrow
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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panelCleansEscrow))
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.CleaningFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridUnassignedCleans = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Bedrooms = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Bathrooms = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GamesRoom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateFrom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCleanType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GLECleanType = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colHourlyRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTimeTaken = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CleanIgnoreEscrow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Process = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNights = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BSCleans = New System.Windows.Forms.BindingSource(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblWarning = New DevExpress.XtraEditors.LabelControl()
        Me.btnProcess = New DevExpress.XtraEditors.SimpleButton()
        Me.btnToggleIgnoreAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnToggleProcess = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.gridUnassignedCleans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GLECleanType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSCleans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CleaningFee
        '
        Me.CleaningFee.AppearanceCell.Options.UseTextOptions = True
        Me.CleaningFee.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CleaningFee.AppearanceHeader.Options.UseTextOptions = True
        Me.CleaningFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CleaningFee.Caption = "Charge"
        Me.CleaningFee.DisplayFormat.FormatString = "0.00"
        Me.CleaningFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CleaningFee.FieldName = "CleaningFee"
        Me.CleaningFee.MaxWidth = 75
        Me.CleaningFee.MinWidth = 75
        Me.CleaningFee.Name = "CleaningFee"
        Me.CleaningFee.OptionsColumn.FixedWidth = True
        Me.CleaningFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.CleaningFee.Visible = True
        Me.CleaningFee.VisibleIndex = 12
        '
        'gridUnassignedCleans
        '
        Me.gridUnassignedCleans.Location = New System.Drawing.Point(5, 5)
        Me.gridUnassignedCleans.MainView = Me.GridView1
        Me.gridUnassignedCleans.Name = "gridUnassignedCleans"
        Me.gridUnassignedCleans.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepCheckEdit, Me.GLECleanType})
        Me.gridUnassignedCleans.Size = New System.Drawing.Size(785, 442)
        Me.gridUnassignedCleans.TabIndex = 0
        Me.gridUnassignedCleans.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.MCPropertyName, Me.Bedrooms, Me.Bathrooms, Me.GamesRoom, Me.colName, Me.DateFrom, Me.GridColumn2, Me.colCleanType, Me.colHourlyRate, Me.colTimeTaken, Me.CleaningFee, Me.CleanIgnoreEscrow, Me.Process, Me.GridColumn3, Me.colNights, Me.colCode})
        StyleFormatCondition1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseFont = True
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.CleaningFee
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = 0
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.gridUnassignedCleans
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsFilter.AllowFilterEditor = False
        Me.GridView1.OptionsLayout.LayoutVersion = "11.046"
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupedColumns = True
        '
        'MCPropertyName
        '
        Me.MCPropertyName.Caption = "Property"
        Me.MCPropertyName.FieldName = "MCPropertyName"
        Me.MCPropertyName.Name = "MCPropertyName"
        Me.MCPropertyName.OptionsColumn.AllowEdit = False
        Me.MCPropertyName.OptionsColumn.AllowFocus = False
        Me.MCPropertyName.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.MCPropertyName.OptionsColumn.ReadOnly = True
        Me.MCPropertyName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.MCPropertyName.Visible = True
        Me.MCPropertyName.VisibleIndex = 0
        Me.MCPropertyName.Width = 107
        '
        'Bedrooms
        '
        Me.Bedrooms.AppearanceCell.Options.UseTextOptions = True
        Me.Bedrooms.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Bedrooms.AppearanceHeader.Options.UseTextOptions = True
        Me.Bedrooms.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Bedrooms.Caption = "Beds"
        Me.Bedrooms.FieldName = "Bedrooms"
        Me.Bedrooms.MaxWidth = 45
        Me.Bedrooms.MinWidth = 45
        Me.Bedrooms.Name = "Bedrooms"
        Me.Bedrooms.OptionsColumn.AllowEdit = False
        Me.Bedrooms.OptionsColumn.AllowFocus = False
        Me.Bedrooms.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Bedrooms.OptionsColumn.AllowSize = False
        Me.Bedrooms.OptionsColumn.FixedWidth = True
        Me.Bedrooms.OptionsColumn.ReadOnly = True
        Me.Bedrooms.Visible = True
        Me.Bedrooms.VisibleIndex = 1
        Me.Bedrooms.Width = 45
        '
        'Bathrooms
        '
        Me.Bathrooms.AppearanceCell.Options.UseTextOptions = True
        Me.Bathrooms.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Bathrooms.AppearanceHeader.Options.UseTextOptions = True
        Me.Bathrooms.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Bathrooms.Caption = "Baths"
        Me.Bathrooms.FieldName = "Bathrooms"
        Me.Bathrooms.MaxWidth = 45
        Me.Bathrooms.MinWidth = 45
        Me.Bathrooms.Name = "Bathrooms"
        Me.Bathrooms.OptionsColumn.AllowEdit = False
        Me.Bathrooms.OptionsColumn.AllowFocus = False
        Me.Bathrooms.OptionsColumn.AllowSize = False
        Me.Bathrooms.OptionsColumn.FixedWidth = True
        Me.Bathrooms.OptionsColumn.ReadOnly = True
        Me.Bathrooms.Visible = True
        Me.Bathrooms.VisibleIndex = 2
        Me.Bathrooms.Width = 45
        '
        'GamesRoom
        '
        Me.GamesRoom.AppearanceHeader.Options.UseTextOptions = True
        Me.GamesRoom.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GamesRoom.Caption = "Games"
        Me.GamesRoom.ColumnEdit = Me.RepCheckEdit
        Me.GamesRoom.FieldName = "GamesRoom"
        Me.GamesRoom.MaxWidth = 45
        Me.GamesRoom.MinWidth = 45
        Me.GamesRoom.Name = "GamesRoom"
        Me.GamesRoom.OptionsColumn.AllowEdit = False
        Me.GamesRoom.OptionsColumn.AllowFocus = False
        Me.GamesRoom.OptionsColumn.AllowSize = False
        Me.GamesRoom.OptionsColumn.FixedWidth = True
        Me.GamesRoom.OptionsColumn.ReadOnly = True
        Me.GamesRoom.Visible = True
        Me.GamesRoom.VisibleIndex = 3
        Me.GamesRoom.Width = 45
        '
        'RepCheckEdit
        '
        Me.RepCheckEdit.AutoHeight = False
        Me.RepCheckEdit.Caption = "Check"
        Me.RepCheckEdit.Name = "RepCheckEdit"
        Me.RepCheckEdit.ValueChecked = -1
        Me.RepCheckEdit.ValueUnchecked = 0
        '
        'colName
        '
        Me.colName.Caption = "Guest"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.OptionsColumn.AllowEdit = False
        Me.colName.OptionsColumn.AllowFocus = False
        Me.colName.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colName.OptionsColumn.ReadOnly = True
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 4
        Me.colName.Width = 144
        '
        'DateFrom
        '
        Me.DateFrom.Caption = "Date"
        Me.DateFrom.FieldName = "DateFrom"
        Me.DateFrom.Name = "DateFrom"
        Me.DateFrom.OptionsColumn.AllowEdit = False
        Me.DateFrom.OptionsColumn.AllowFocus = False
        Me.DateFrom.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.DateFrom.OptionsColumn.ReadOnly = True
        Me.DateFrom.Visible = True
        Me.DateFrom.VisibleIndex = 7
        Me.DateFrom.Width = 180
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Cleaner"
        Me.GridColumn2.FieldName = "FileAs"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 8
        Me.GridColumn2.Width = 118
        '
        'colCleanType
        '
        Me.colCleanType.Caption = "Type"
        Me.colCleanType.ColumnEdit = Me.GLECleanType
        Me.colCleanType.FieldName = "CleanType"
        Me.colCleanType.Name = "colCleanType"
        Me.colCleanType.OptionsColumn.AllowEdit = False
        Me.colCleanType.OptionsColumn.AllowFocus = False
        Me.colCleanType.OptionsColumn.ReadOnly = True
        Me.colCleanType.Visible = True
        Me.colCleanType.VisibleIndex = 9
        Me.colCleanType.Width = 129
        '
        'GLECleanType
        '
        Me.GLECleanType.AutoHeight = False
        Me.GLECleanType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GLECleanType.DisplayMember = "CleanType"
        Me.GLECleanType.Name = "GLECleanType"
        Me.GLECleanType.ValueMember = "ID"
        Me.GLECleanType.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'colHourlyRate
        '
        Me.colHourlyRate.AppearanceCell.Options.UseTextOptions = True
        Me.colHourlyRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colHourlyRate.AppearanceHeader.Options.UseTextOptions = True
        Me.colHourlyRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colHourlyRate.Caption = "Hourly Rate"
        Me.colHourlyRate.DisplayFormat.FormatString = "0.00"
        Me.colHourlyRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colHourlyRate.FieldName = "HourlyRate"
        Me.colHourlyRate.Name = "colHourlyRate"
        Me.colHourlyRate.OptionsColumn.AllowEdit = False
        Me.colHourlyRate.OptionsColumn.FixedWidth = True
        Me.colHourlyRate.Visible = True
        Me.colHourlyRate.VisibleIndex = 10
        '
        'colTimeTaken
        '
        Me.colTimeTaken.AppearanceCell.Options.UseTextOptions = True
        Me.colTimeTaken.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTimeTaken.AppearanceHeader.Options.UseTextOptions = True
        Me.colTimeTaken.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTimeTaken.Caption = "Time Taken"
        Me.colTimeTaken.DisplayFormat.FormatString = "#.##"
        Me.colTimeTaken.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTimeTaken.FieldName = "WOTimeTaken"
        Me.colTimeTaken.Name = "colTimeTaken"
        Me.colTimeTaken.OptionsColumn.AllowEdit = False
        Me.colTimeTaken.OptionsColumn.FixedWidth = True
        Me.colTimeTaken.Visible = True
        Me.colTimeTaken.VisibleIndex = 11
        '
        'CleanIgnoreEscrow
        '
        Me.CleanIgnoreEscrow.AppearanceHeader.Options.UseTextOptions = True
        Me.CleanIgnoreEscrow.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CleanIgnoreEscrow.Caption = "Ignore?"
        Me.CleanIgnoreEscrow.ColumnEdit = Me.RepCheckEdit
        Me.CleanIgnoreEscrow.FieldName = "CleanIgnoreEscrow"
        Me.CleanIgnoreEscrow.MaxWidth = 60
        Me.CleanIgnoreEscrow.MinWidth = 60
        Me.CleanIgnoreEscrow.Name = "CleanIgnoreEscrow"
        Me.CleanIgnoreEscrow.OptionsColumn.AllowSize = False
        Me.CleanIgnoreEscrow.OptionsColumn.FixedWidth = True
        Me.CleanIgnoreEscrow.ToolTip = "Click if you do not wish to add to escrow, and you want to ignore this clean in f" & _
    "uture reports"
        Me.CleanIgnoreEscrow.Visible = True
        Me.CleanIgnoreEscrow.VisibleIndex = 13
        Me.CleanIgnoreEscrow.Width = 60
        '
        'Process
        '
        Me.Process.AppearanceHeader.Options.UseTextOptions = True
        Me.Process.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Process.Caption = "Process?"
        Me.Process.ColumnEdit = Me.RepCheckEdit
        Me.Process.FieldName = "Process"
        Me.Process.MaxWidth = 60
        Me.Process.MinWidth = 60
        Me.Process.Name = "Process"
        Me.Process.OptionsColumn.AllowSize = False
        Me.Process.OptionsColumn.FixedWidth = True
        Me.Process.Visible = True
        Me.Process.VisibleIndex = 14
        Me.Process.Width = 60
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Clean ID"
        Me.GridColumn3.FieldName = "ID"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        '
        'colNights
        '
        Me.colNights.AppearanceCell.Options.UseTextOptions = True
        Me.colNights.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNights.AppearanceHeader.Options.UseTextOptions = True
        Me.colNights.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNights.Caption = "Nights"
        Me.colNights.FieldName = "Nights"
        Me.colNights.Name = "colNights"
        Me.colNights.OptionsColumn.AllowEdit = False
        Me.colNights.OptionsColumn.AllowFocus = False
        Me.colNights.OptionsColumn.FixedWidth = True
        Me.colNights.Visible = True
        Me.colNights.VisibleIndex = 6
        Me.colNights.Width = 48
        '
        'colCode
        '
        Me.colCode.Caption = "Cat."
        Me.colCode.FieldName = "Code"
        Me.colCode.Name = "colCode"
        Me.colCode.OptionsColumn.AllowEdit = False
        Me.colCode.OptionsColumn.AllowFocus = False
        Me.colCode.OptionsColumn.FixedWidth = True
        Me.colCode.Visible = True
        Me.colCode.VisibleIndex = 5
        Me.colCode.Width = 41
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.gridUnassignedCleans)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(795, 494)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblWarning)
        Me.PanelControl1.Controls.Add(Me.btnProcess)
        Me.PanelControl1.Controls.Add(Me.btnToggleIgnoreAll)
        Me.PanelControl1.Controls.Add(Me.btnToggleProcess)
        Me.PanelControl1.Location = New System.Drawing.Point(5, 451)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(785, 38)
        Me.PanelControl1.TabIndex = 4
        '
        'lblWarning
        '
        Me.lblWarning.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblWarning.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblWarning.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblWarning.Location = New System.Drawing.Point(120, 3)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(399, 33)
        Me.lblWarning.TabIndex = 3
        Me.lblWarning.Text = "-"
        '
        'btnProcess
        '
        Me.btnProcess.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnProcess.Location = New System.Drawing.Point(0, 0)
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.Size = New System.Drawing.Size(100, 38)
        ToolTipTitleItem12.Text = "Process Selected"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "For each clean that is ticked 'Process' in the list above, the clean will be assi" & _
    "gned to the Owner's escrow account."
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.btnProcess.SuperTip = SuperToolTip12
        Me.btnProcess.TabIndex = 2
        Me.btnProcess.Text = "Process Selected"
        '
        'btnToggleIgnoreAll
        '
        Me.btnToggleIgnoreAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnToggleIgnoreAll.Location = New System.Drawing.Point(585, 0)
        Me.btnToggleIgnoreAll.Name = "btnToggleIgnoreAll"
        Me.btnToggleIgnoreAll.Size = New System.Drawing.Size(100, 38)
        ToolTipTitleItem13.Text = "Ignore All"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip17.Items.Add(ToolTipTitleItem13)
        SuperToolTip17.Items.Add(ToolTipItem13)
        Me.btnToggleIgnoreAll.SuperTip = SuperToolTip17
        Me.btnToggleIgnoreAll.TabIndex = 1
        Me.btnToggleIgnoreAll.Text = "Tick Ignore All"
        '
        'btnToggleProcess
        '
        Me.btnToggleProcess.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnToggleProcess.Location = New System.Drawing.Point(685, 0)
        Me.btnToggleProcess.Name = "btnToggleProcess"
        Me.btnToggleProcess.Size = New System.Drawing.Size(100, 38)
        ToolTipTitleItem11.Text = "Process All"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = resources.GetString("ToolTipItem3.Text")
        SuperToolTip16.Items.Add(ToolTipTitleItem11)
        SuperToolTip16.Items.Add(ToolTipItem10)
        Me.btnToggleProcess.SuperTip = SuperToolTip16
        Me.btnToggleProcess.TabIndex = 0
        Me.btnToggleProcess.Text = "Tick Process All"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(795, 494)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.gridUnassignedCleans
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(789, 446)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.PanelControl1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 446)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 42)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(104, 42)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(789, 42)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Type"
        Me.GridColumn1.FieldName = "CleanType"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'panelCleansEscrow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "panelCleansEscrow"
        Me.Size = New System.Drawing.Size(795, 494)
        CType(Me.gridUnassignedCleans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GLECleanType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSCleans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gridUnassignedCleans As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MCPropertyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Bedrooms As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DateFrom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CleaningFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CleanIgnoreEscrow As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents Process As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BSCleans As System.Windows.Forms.BindingSource
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnToggleProcess As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnToggleIgnoreAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnProcess As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Bathrooms As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GamesRoom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCleanType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GLECleanType As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblWarning As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colHourlyRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTimeTaken As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNights As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCode As DevExpress.XtraGrid.Columns.GridColumn
End Class
