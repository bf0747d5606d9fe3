<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RatesPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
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
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.colClash = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.grpRates = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnAddRateBand = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteRateBand = New DevExpress.XtraEditors.SimpleButton()
        Me.RatesGrid = New DevExpress.XtraGrid.GridControl()
        Me.BSRates = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDateFrom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateTo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUSRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRates.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.RatesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSRates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colClash
        '
        Me.colClash.FieldName = "Clash"
        Me.colClash.Name = "colClash"
        Me.colClash.OptionsColumn.AllowEdit = False
        Me.colClash.OptionsColumn.FixedWidth = True
        Me.colClash.OptionsColumn.ReadOnly = True
        Me.colClash.OptionsFilter.AllowFilter = False
        Me.colClash.Visible = True
        Me.colClash.VisibleIndex = 0
        Me.colClash.Width = 39
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.PictureChecked = My.Resources.Resources.navBookingOverlap16
        Me.RepositoryItemCheckEdit1.PictureUnchecked = My.Resources.Resources.navBlank16
        Me.RepositoryItemCheckEdit1.ReadOnly = True
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        '
        'grpRates
        '
        Me.grpRates.AppearanceCaption.Options.UseTextOptions = True
        Me.grpRates.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpRates.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.grpRates.Controls.Add(Me.LayoutControl1)
        Me.grpRates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpRates.Location = New System.Drawing.Point(0, 0)
        Me.grpRates.Name = "grpRates"
        Me.grpRates.Size = New System.Drawing.Size(1015, 811)
        Me.grpRates.TabIndex = 0
        Me.grpRates.Text = "Rates"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.RatesGrid)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(22, 2)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(991, 807)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnAddRateBand)
        Me.PanelControl1.Controls.Add(Me.btnDeleteRateBand)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 764)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(967, 31)
        Me.PanelControl1.TabIndex = 6
        '
        'btnAddRateBand
        '
        Me.btnAddRateBand.Image = My.Resources.Resources.navAddBooking16
        Me.btnAddRateBand.Location = New System.Drawing.Point(97, 3)
        Me.btnAddRateBand.Name = "btnAddRateBand"
        Me.btnAddRateBand.Size = New System.Drawing.Size(87, 24)
        Me.btnAddRateBand.TabIndex = 1
        Me.btnAddRateBand.Text = "Add Rate"
        '
        'btnDeleteRateBand
        '
        Me.btnDeleteRateBand.Image = My.Resources.Resources.navDeleteBooking16
        Me.btnDeleteRateBand.Location = New System.Drawing.Point(4, 3)
        Me.btnDeleteRateBand.Name = "btnDeleteRateBand"
        Me.btnDeleteRateBand.Size = New System.Drawing.Size(87, 24)
        Me.btnDeleteRateBand.TabIndex = 0
        Me.btnDeleteRateBand.Text = "Delete Rate"
        '
        'RatesGrid
        '
        Me.RatesGrid.DataSource = Me.BSRates
        Me.RatesGrid.Location = New System.Drawing.Point(13, 13)
        Me.RatesGrid.MainView = Me.GridView1
        Me.RatesGrid.Name = "RatesGrid"
        Me.RatesGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit1, Me.RepositoryItemCheckEdit1})
        Me.RatesGrid.Size = New System.Drawing.Size(965, 748)
        Me.RatesGrid.TabIndex = 5
        Me.RatesGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDateFrom, Me.colDateTo, Me.colUSRate, Me.colClash})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Image = My.Resources.Resources.navBookingOverlap16
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Appearance.Options.UseImage = True
        StyleFormatCondition1.Column = Me.colClash
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = -1
        StyleFormatCondition2.Appearance.Image = My.Resources.Resources.navBlank16
        StyleFormatCondition2.Appearance.Options.UseImage = True
        StyleFormatCondition2.Column = Me.colClash
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = 0
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.GridView1.GridControl = Me.RatesGrid
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupFormat = "{1}"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.NewItemRowText = "Add a new rate band"
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsNavigation.AutoFocusNewRow = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowGroupedColumns = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowPreviewLines = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDateFrom, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colDateFrom
        '
        Me.colDateFrom.Caption = "Date From"
        Me.colDateFrom.FieldName = "DateFrom"
        Me.colDateFrom.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateYear
        Me.colDateFrom.Name = "colDateFrom"
        Me.colDateFrom.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colDateFrom.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.colDateFrom.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.colDateFrom.Visible = True
        Me.colDateFrom.VisibleIndex = 1
        Me.colDateFrom.Width = 204
        '
        'colDateTo
        '
        Me.colDateTo.Caption = "Date To"
        Me.colDateTo.FieldName = "DateTo"
        Me.colDateTo.Name = "colDateTo"
        Me.colDateTo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.colDateTo.Visible = True
        Me.colDateTo.VisibleIndex = 2
        Me.colDateTo.Width = 170
        '
        'colUSRate
        '
        Me.colUSRate.Caption = "Weekly Rate"
        Me.colUSRate.FieldName = "USRate"
        Me.colUSRate.Name = "colUSRate"
        Me.colUSRate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colUSRate.Visible = True
        Me.colUSRate.VisibleIndex = 3
        Me.colUSRate.Width = 323
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(991, 807)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.RatesGrid
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(969, 752)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PanelControl1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 752)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 33)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(103, 33)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(969, 33)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'RatesPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpRates)
        Me.Name = "RatesPanel"
        Me.Size = New System.Drawing.Size(1015, 811)
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRates.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.RatesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSRates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpRates As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents RatesGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSRates As System.Windows.Forms.BindingSource
    Friend WithEvents colDateFrom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateTo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUSRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClash As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnDeleteRateBand As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAddRateBand As DevExpress.XtraEditors.SimpleButton

End Class
