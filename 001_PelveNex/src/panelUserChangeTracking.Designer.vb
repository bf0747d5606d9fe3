<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelUserChangeTracking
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
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition6 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition7 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition8 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition5 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition9 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition10 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.colStatusCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.gleStaff = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDeleted = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLocked = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.dteFrom = New DevExpress.XtraEditors.DateEdit()
        Me.dteTo = New DevExpress.XtraEditors.DateEdit()
        Me.btnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlOptions = New DevExpress.XtraEditors.PanelControl()
        Me.ckInserts = New DevExpress.XtraEditors.CheckEdit()
        Me.gleProperty = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ckUpdates = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.ckDeletes = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.tabPages = New DevExpress.XtraTab.XtraTabControl()
        Me.tbBookings = New DevExpress.XtraTab.XtraTabPage()
        Me.gridBookings = New DevExpress.XtraGrid.GridControl()
        Me.BSBookings = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewBookings = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colStatusDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBookingID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCCommission = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateFrom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateTo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPoolHeat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colCancelled = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.tbCleans = New DevExpress.XtraTab.XtraTabPage()
        Me.GridCleans = New DevExpress.XtraGrid.GridControl()
        Me.BSCleans = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewCleans = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.tbWorksOrders = New DevExpress.XtraTab.XtraTabPage()
        Me.GridWorksOrders = New DevExpress.XtraGrid.GridControl()
        Me.BSWorksOrders = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewWorksOrders = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.tbOwnerAccounts = New DevExpress.XtraTab.XtraTabPage()
        Me.GridOwnerAccount = New DevExpress.XtraGrid.GridControl()
        Me.BSOwnerAccount = New System.Windows.Forms.BindingSource(Me.components)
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
        Me.tbLogons = New DevExpress.XtraTab.XtraTabPage()
        Me.GridLogons = New DevExpress.XtraGrid.GridControl()
        Me.BSLogons = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewLogons = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.gleStaff.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.pnlOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOptions.SuspendLayout()
        CType(Me.ckInserts.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleProperty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUpdates.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDeletes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabPages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPages.SuspendLayout()
        Me.tbBookings.SuspendLayout()
        CType(Me.gridBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbCleans.SuspendLayout()
        CType(Me.GridCleans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSCleans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCleans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbWorksOrders.SuspendLayout()
        CType(Me.GridWorksOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSWorksOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewWorksOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbOwnerAccounts.SuspendLayout()
        CType(Me.GridOwnerAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSOwnerAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOwnerAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit4.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbLogons.SuspendLayout()
        CType(Me.GridLogons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSLogons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewLogons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit5.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'colStatusCode
        '
        Me.colStatusCode.AppearanceCell.Options.UseTextOptions = True
        Me.colStatusCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colStatusCode.AppearanceHeader.Options.UseTextOptions = True
        Me.colStatusCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colStatusCode.Caption = "Status"
        Me.colStatusCode.FieldName = "StatusCode"
        Me.colStatusCode.Name = "colStatusCode"
        Me.colStatusCode.OptionsColumn.AllowFocus = False
        Me.colStatusCode.Visible = True
        Me.colStatusCode.VisibleIndex = 0
        Me.colStatusCode.Width = 60
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn5.Caption = "Status"
        Me.GridColumn5.FieldName = "StatusCode"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        Me.GridColumn5.Width = 60
        '
        'GridColumn15
        '
        Me.GridColumn15.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn15.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn15.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn15.Caption = "Status"
        Me.GridColumn15.FieldName = "StatusCode"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowFocus = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 0
        Me.GridColumn15.Width = 60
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
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Staff member / group"
        '
        'gleStaff
        '
        Me.gleStaff.EditValue = 0
        Me.gleStaff.Location = New System.Drawing.Point(14, 24)
        Me.gleStaff.Name = "gleStaff"
        Me.gleStaff.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleStaff.Properties.DisplayMember = "Description"
        Me.gleStaff.Properties.NullText = ""
        Me.gleStaff.Properties.ValueMember = "ID"
        Me.gleStaff.Properties.View = Me.GridLookUpEdit1View
        Me.gleStaff.Size = New System.Drawing.Size(200, 20)
        Me.gleStaff.TabIndex = 1
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDescription, Me.colDeleted, Me.colLocked})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout)
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Gray
        StyleFormatCondition1.Appearance.Options.UseFont = True
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition1.Expression = "[Deleted] == True"
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Gray
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition2.Expression = "[Locked] == True"
        Me.GridLookUpEdit1View.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridLookUpEdit1View.OptionsCustomization.AllowFilter = False
        Me.GridLookUpEdit1View.OptionsCustomization.AllowGroup = False
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.OptionsView.ShowIndicator = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDescription, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 0
        '
        'colDeleted
        '
        Me.colDeleted.Caption = "Deleted"
        Me.colDeleted.FieldName = "Deleted"
        Me.colDeleted.Name = "colDeleted"
        Me.colDeleted.OptionsColumn.ShowInCustomizationForm = False
        '
        'colLocked
        '
        Me.colLocked.Caption = "Locked"
        Me.colLocked.FieldName = "Locked"
        Me.colLocked.Name = "colLocked"
        Me.colLocked.OptionsColumn.ShowInCustomizationForm = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(14, 50)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "From Date"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(14, 95)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "To Date"
        '
        'dteFrom
        '
        Me.dteFrom.EditValue = Nothing
        Me.dteFrom.Location = New System.Drawing.Point(14, 69)
        Me.dteFrom.Name = "dteFrom"
        Me.dteFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteFrom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteFrom.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteFrom.Size = New System.Drawing.Size(200, 20)
        Me.dteFrom.TabIndex = 4
        '
        'dteTo
        '
        Me.dteTo.EditValue = Nothing
        Me.dteTo.Location = New System.Drawing.Point(14, 114)
        Me.dteTo.Name = "dteTo"
        Me.dteTo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteTo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteTo.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteTo.Size = New System.Drawing.Size(200, 20)
        Me.dteTo.TabIndex = 5
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(152, 350)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(78, 28)
        Me.btnLoad.TabIndex = 7
        Me.btnLoad.Text = "Load"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelControl3)
        Me.GroupControl1.Controls.Add(Me.pnlOptions)
        Me.GroupControl1.Controls.Add(Me.btnLoad)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(236, 628)
        Me.GroupControl1.TabIndex = 8
        Me.GroupControl1.Text = "Download Filters"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.LabelControl1)
        Me.PanelControl3.Controls.Add(Me.dteFrom)
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Controls.Add(Me.dteTo)
        Me.PanelControl3.Controls.Add(Me.gleStaff)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Location = New System.Drawing.Point(5, 25)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(225, 147)
        Me.PanelControl3.TabIndex = 16
        '
        'pnlOptions
        '
        Me.pnlOptions.Controls.Add(Me.ckInserts)
        Me.pnlOptions.Controls.Add(Me.gleProperty)
        Me.pnlOptions.Controls.Add(Me.ckUpdates)
        Me.pnlOptions.Controls.Add(Me.LabelControl4)
        Me.pnlOptions.Controls.Add(Me.ckDeletes)
        Me.pnlOptions.Controls.Add(Me.LabelControl5)
        Me.pnlOptions.Controls.Add(Me.cmbTop)
        Me.pnlOptions.Location = New System.Drawing.Point(5, 182)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(225, 162)
        Me.pnlOptions.TabIndex = 15
        '
        'ckInserts
        '
        Me.ckInserts.Location = New System.Drawing.Point(11, 8)
        Me.ckInserts.Name = "ckInserts"
        Me.ckInserts.Properties.Appearance.ForeColor = System.Drawing.Color.Green
        Me.ckInserts.Properties.Appearance.Options.UseForeColor = True
        Me.ckInserts.Properties.Caption = "Show Inserts / Additions (I)"
        Me.ckInserts.Size = New System.Drawing.Size(183, 19)
        Me.ckInserts.TabIndex = 8
        '
        'gleProperty
        '
        Me.gleProperty.EditValue = 0
        Me.gleProperty.Location = New System.Drawing.Point(13, 129)
        Me.gleProperty.Name = "gleProperty"
        Me.gleProperty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleProperty.Properties.DisplayMember = "MCPropertyName"
        Me.gleProperty.Properties.NullText = ""
        Me.gleProperty.Properties.ValueMember = "ID"
        Me.gleProperty.Properties.View = Me.GridView1
        Me.gleProperty.Size = New System.Drawing.Size(200, 20)
        Me.gleProperty.TabIndex = 14
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Property"
        Me.GridColumn1.FieldName = "MCPropertyName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'ckUpdates
        '
        Me.ckUpdates.EditValue = True
        Me.ckUpdates.Location = New System.Drawing.Point(11, 32)
        Me.ckUpdates.Name = "ckUpdates"
        Me.ckUpdates.Properties.Caption = "Show Updates (U)"
        Me.ckUpdates.Size = New System.Drawing.Size(183, 19)
        Me.ckUpdates.TabIndex = 9
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(13, 110)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl4.TabIndex = 13
        Me.LabelControl4.Text = "Property"
        '
        'ckDeletes
        '
        Me.ckDeletes.EditValue = True
        Me.ckDeletes.Location = New System.Drawing.Point(11, 56)
        Me.ckDeletes.Name = "ckDeletes"
        Me.ckDeletes.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ckDeletes.Properties.Appearance.Options.UseForeColor = True
        Me.ckDeletes.Properties.Caption = "Show Deletes (D)"
        Me.ckDeletes.Size = New System.Drawing.Size(183, 19)
        Me.ckDeletes.TabIndex = 10
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(13, 81)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl5.TabIndex = 12
        Me.LabelControl5.Text = "Max results to return"
        '
        'cmbTop
        '
        Me.cmbTop.EditValue = 50
        Me.cmbTop.Location = New System.Drawing.Point(159, 78)
        Me.cmbTop.Name = "cmbTop"
        Me.cmbTop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTop.Properties.Items.AddRange(New Object() {"50", "100", "150", "200", "300", "400", "500"})
        Me.cmbTop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTop.Size = New System.Drawing.Size(54, 20)
        Me.cmbTop.TabIndex = 11
        '
        'tabPages
        '
        Me.tabPages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPages.Location = New System.Drawing.Point(236, 0)
        Me.tabPages.Name = "tabPages"
        Me.tabPages.SelectedTabPage = Me.tbBookings
        Me.tabPages.Size = New System.Drawing.Size(852, 628)
        Me.tabPages.TabIndex = 9
        Me.tabPages.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbBookings, Me.tbCleans, Me.tbWorksOrders, Me.tbOwnerAccounts, Me.tbLogons})
        '
        'tbBookings
        '
        Me.tbBookings.Controls.Add(Me.gridBookings)
        Me.tbBookings.Controls.Add(Me.PanelControl1)
        Me.tbBookings.Name = "tbBookings"
        Me.tbBookings.Size = New System.Drawing.Size(846, 600)
        Me.tbBookings.Text = "Bookings"
        '
        'gridBookings
        '
        Me.gridBookings.DataSource = Me.BSBookings
        Me.gridBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridBookings.Location = New System.Drawing.Point(0, 0)
        Me.gridBookings.MainView = Me.GridViewBookings
        Me.gridBookings.Name = "gridBookings"
        Me.gridBookings.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemDateEdit1})
        Me.gridBookings.Size = New System.Drawing.Size(846, 569)
        Me.gridBookings.TabIndex = 0
        Me.gridBookings.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBookings})
        '
        'GridViewBookings
        '
        Me.GridViewBookings.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colStatusDate, Me.GridColumn2, Me.colStatusCode, Me.colBookingID, Me.colMCPropertyName, Me.colName, Me.colMCCommission, Me.colDateFrom, Me.colDateTo, Me.colPoolHeat, Me.colCancelled, Me.GridColumn10, Me.GridColumn40, Me.GridColumn41, Me.GridColumn42, Me.GridColumn43, Me.GridColumn44})
        StyleFormatCondition3.Appearance.ForeColor = System.Drawing.Color.Green
        StyleFormatCondition3.Appearance.Options.UseForeColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.colStatusCode
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = "I"
        StyleFormatCondition4.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition4.Appearance.Options.UseForeColor = True
        StyleFormatCondition4.ApplyToRow = True
        StyleFormatCondition4.Column = Me.colStatusCode
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition4.Value1 = "D"
        Me.GridViewBookings.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition3, StyleFormatCondition4})
        Me.GridViewBookings.GridControl = Me.gridBookings
        Me.GridViewBookings.Name = "GridViewBookings"
        Me.GridViewBookings.OptionsBehavior.Editable = False
        Me.GridViewBookings.OptionsView.ColumnAutoWidth = False
        Me.GridViewBookings.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewBookings.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewBookings.OptionsView.ShowAutoFilterRow = True
        Me.GridViewBookings.OptionsView.ShowGroupPanel = False
        Me.GridViewBookings.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colStatusDate, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colStatusDate
        '
        Me.colStatusDate.Caption = "Date"
        Me.colStatusDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colStatusDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colStatusDate.FieldName = "StatusDate"
        Me.colStatusDate.Name = "colStatusDate"
        Me.colStatusDate.OptionsColumn.AllowFocus = False
        Me.colStatusDate.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.colStatusDate.Visible = True
        Me.colStatusDate.VisibleIndex = 1
        Me.colStatusDate.Width = 110
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "User"
        Me.GridColumn2.FieldName = "Description"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 94
        '
        'colBookingID
        '
        Me.colBookingID.Caption = "Booking ID"
        Me.colBookingID.FieldName = "BookingID"
        Me.colBookingID.Name = "colBookingID"
        Me.colBookingID.OptionsColumn.AllowFocus = False
        Me.colBookingID.Visible = True
        Me.colBookingID.VisibleIndex = 3
        Me.colBookingID.Width = 78
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.Caption = "Property"
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.OptionsColumn.AllowFocus = False
        Me.colMCPropertyName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.VisibleIndex = 4
        Me.colMCPropertyName.Width = 113
        '
        'colName
        '
        Me.colName.Caption = "Guest"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.OptionsColumn.AllowFocus = False
        Me.colName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 5
        Me.colName.Width = 129
        '
        'colMCCommission
        '
        Me.colMCCommission.AppearanceCell.Options.UseTextOptions = True
        Me.colMCCommission.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMCCommission.AppearanceHeader.Options.UseTextOptions = True
        Me.colMCCommission.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMCCommission.Caption = "Commission"
        Me.colMCCommission.DisplayFormat.FormatString = "#.00"
        Me.colMCCommission.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMCCommission.FieldName = "MCCommission"
        Me.colMCCommission.Name = "colMCCommission"
        Me.colMCCommission.OptionsColumn.AllowFocus = False
        Me.colMCCommission.OptionsFilter.AllowAutoFilter = False
        Me.colMCCommission.OptionsFilter.AllowFilter = False
        Me.colMCCommission.Visible = True
        Me.colMCCommission.VisibleIndex = 6
        Me.colMCCommission.Width = 89
        '
        'colDateFrom
        '
        Me.colDateFrom.Caption = "Arrive"
        Me.colDateFrom.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colDateFrom.FieldName = "DateFrom"
        Me.colDateFrom.Name = "colDateFrom"
        Me.colDateFrom.OptionsColumn.AllowFocus = False
        Me.colDateFrom.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.colDateFrom.Visible = True
        Me.colDateFrom.VisibleIndex = 7
        Me.colDateFrom.Width = 95
        '
        'colDateTo
        '
        Me.colDateTo.Caption = "Depart"
        Me.colDateTo.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colDateTo.FieldName = "DateTo"
        Me.colDateTo.Name = "colDateTo"
        Me.colDateTo.OptionsColumn.AllowFocus = False
        Me.colDateTo.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.colDateTo.Visible = True
        Me.colDateTo.VisibleIndex = 8
        Me.colDateTo.Width = 96
        '
        'colPoolHeat
        '
        Me.colPoolHeat.AppearanceCell.Options.UseTextOptions = True
        Me.colPoolHeat.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPoolHeat.AppearanceHeader.Options.UseTextOptions = True
        Me.colPoolHeat.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPoolHeat.Caption = "PH"
        Me.colPoolHeat.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colPoolHeat.FieldName = "PoolHeat"
        Me.colPoolHeat.Name = "colPoolHeat"
        Me.colPoolHeat.OptionsColumn.AllowFocus = False
        Me.colPoolHeat.Visible = True
        Me.colPoolHeat.VisibleIndex = 9
        Me.colPoolHeat.Width = 44
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'colCancelled
        '
        Me.colCancelled.AppearanceCell.Options.UseTextOptions = True
        Me.colCancelled.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCancelled.AppearanceHeader.Options.UseTextOptions = True
        Me.colCancelled.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCancelled.Caption = "Cancelled"
        Me.colCancelled.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colCancelled.FieldName = "Cancelled"
        Me.colCancelled.Name = "colCancelled"
        Me.colCancelled.OptionsColumn.AllowFocus = False
        Me.colCancelled.Visible = True
        Me.colCancelled.VisibleIndex = 10
        Me.colCancelled.Width = 69
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Username"
        Me.GridColumn10.FieldName = "Username"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowFocus = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 15
        '
        'GridColumn40
        '
        Me.GridColumn40.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn40.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn40.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn40.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn40.Caption = "Base Rental"
        Me.GridColumn40.DisplayFormat.FormatString = "0.00"
        Me.GridColumn40.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn40.FieldName = "BaseRentalAmount"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.OptionsColumn.AllowEdit = False
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 11
        '
        'GridColumn41
        '
        Me.GridColumn41.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn41.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn41.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn41.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn41.Caption = "Base Pool Heat"
        Me.GridColumn41.DisplayFormat.FormatString = "0.00"
        Me.GridColumn41.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn41.FieldName = "BasePoolHeatAmount"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.OptionsColumn.AllowEdit = False
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 12
        '
        'GridColumn42
        '
        Me.GridColumn42.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn42.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn42.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn42.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn42.Caption = "Base Cleaning Fee"
        Me.GridColumn42.DisplayFormat.FormatString = "0.00"
        Me.GridColumn42.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn42.FieldName = "BaseCleaningFeeAmount"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.OptionsColumn.AllowEdit = False
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 13
        '
        'GridColumn43
        '
        Me.GridColumn43.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn43.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn43.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn43.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn43.Caption = "Base Booking Fee"
        Me.GridColumn43.DisplayFormat.FormatString = "0.00"
        Me.GridColumn43.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn43.FieldName = "BaseBookingFeeAmount"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.OptionsColumn.AllowEdit = False
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 14
        '
        'GridColumn44
        '
        Me.GridColumn44.Caption = "Category"
        Me.GridColumn44.FieldName = "CategoryCode"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 16
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 569)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(846, 31)
        Me.PanelControl1.TabIndex = 1
        '
        'tbCleans
        '
        Me.tbCleans.Controls.Add(Me.GridCleans)
        Me.tbCleans.Name = "tbCleans"
        Me.tbCleans.Size = New System.Drawing.Size(846, 600)
        Me.tbCleans.Text = "Cleans"
        '
        'GridCleans
        '
        Me.GridCleans.DataSource = Me.BSCleans
        Me.GridCleans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCleans.Location = New System.Drawing.Point(0, 0)
        Me.GridCleans.MainView = Me.GridViewCleans
        Me.GridCleans.Name = "GridCleans"
        Me.GridCleans.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2, Me.RepositoryItemDateEdit2})
        Me.GridCleans.Size = New System.Drawing.Size(846, 600)
        Me.GridCleans.TabIndex = 1
        Me.GridCleans.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCleans})
        '
        'GridViewCleans
        '
        Me.GridViewCleans.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn11, Me.GridColumn12})
        StyleFormatCondition6.Appearance.ForeColor = System.Drawing.Color.Green
        StyleFormatCondition6.Appearance.Options.UseForeColor = True
        StyleFormatCondition6.ApplyToRow = True
        StyleFormatCondition6.Column = Me.GridColumn5
        StyleFormatCondition6.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition6.Value1 = "I"
        StyleFormatCondition7.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition7.Appearance.Options.UseForeColor = True
        StyleFormatCondition7.ApplyToRow = True
        StyleFormatCondition7.Column = Me.GridColumn5
        StyleFormatCondition7.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition7.Value1 = "D"
        Me.GridViewCleans.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition6, StyleFormatCondition7})
        Me.GridViewCleans.GridControl = Me.GridCleans
        Me.GridViewCleans.Name = "GridViewCleans"
        Me.GridViewCleans.OptionsBehavior.Editable = False
        Me.GridViewCleans.OptionsView.ColumnAutoWidth = False
        Me.GridViewCleans.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewCleans.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewCleans.OptionsView.ShowAutoFilterRow = True
        Me.GridViewCleans.OptionsView.ShowGroupPanel = False
        Me.GridViewCleans.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn3, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Date"
        Me.GridColumn3.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn3.FieldName = "StatusDate"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 102
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        Me.RepositoryItemDateEdit2.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "User"
        Me.GridColumn4.FieldName = "Description"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowFocus = False
        Me.GridColumn4.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 94
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Booking ID"
        Me.GridColumn6.FieldName = "BookingID"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowFocus = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 3
        Me.GridColumn6.Width = 78
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Property"
        Me.GridColumn7.FieldName = "MCPropertyName"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 4
        Me.GridColumn7.Width = 113
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Cleaner"
        Me.GridColumn8.FieldName = "FileAs"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowFocus = False
        Me.GridColumn8.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 5
        Me.GridColumn8.Width = 129
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Type"
        Me.GridColumn9.FieldName = "CleanType"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowFocus = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 6
        Me.GridColumn9.Width = 90
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Clean Date"
        Me.GridColumn11.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.GridColumn11.FieldName = "CleanDate"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowFocus = False
        Me.GridColumn11.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 7
        Me.GridColumn11.Width = 95
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Guest"
        Me.GridColumn12.FieldName = "Name"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowFocus = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 8
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'tbWorksOrders
        '
        Me.tbWorksOrders.Controls.Add(Me.GridWorksOrders)
        Me.tbWorksOrders.Name = "tbWorksOrders"
        Me.tbWorksOrders.Size = New System.Drawing.Size(846, 600)
        Me.tbWorksOrders.Text = "Works Orders"
        '
        'GridWorksOrders
        '
        Me.GridWorksOrders.DataSource = Me.BSWorksOrders
        Me.GridWorksOrders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridWorksOrders.Location = New System.Drawing.Point(0, 0)
        Me.GridWorksOrders.MainView = Me.GridViewWorksOrders
        Me.GridWorksOrders.Name = "GridWorksOrders"
        Me.GridWorksOrders.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit3, Me.RepositoryItemDateEdit3})
        Me.GridWorksOrders.Size = New System.Drawing.Size(846, 600)
        Me.GridWorksOrders.TabIndex = 1
        Me.GridWorksOrders.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewWorksOrders})
        '
        'GridViewWorksOrders
        '
        Me.GridViewWorksOrders.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn17, Me.GridColumn21, Me.GridColumn22, Me.GridColumn34, Me.GridColumn18, Me.GridColumn16, Me.GridColumn19, Me.GridColumn23, Me.GridColumn20, Me.GridColumn24})
        StyleFormatCondition8.Appearance.ForeColor = System.Drawing.Color.Green
        StyleFormatCondition8.Appearance.Options.UseForeColor = True
        StyleFormatCondition8.ApplyToRow = True
        StyleFormatCondition8.Column = Me.GridColumn15
        StyleFormatCondition8.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition8.Value1 = "I"
        StyleFormatCondition9.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition9.Appearance.Options.UseForeColor = True
        StyleFormatCondition9.ApplyToRow = True
        StyleFormatCondition9.Column = Me.GridColumn15
        StyleFormatCondition9.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition9.Value1 = "D"
        Me.GridViewWorksOrders.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition8, StyleFormatCondition9})
        Me.GridViewWorksOrders.GridControl = Me.GridWorksOrders
        Me.GridViewWorksOrders.Name = "GridViewWorksOrders"
        Me.GridViewWorksOrders.OptionsBehavior.Editable = False
        Me.GridViewWorksOrders.OptionsView.ColumnAutoWidth = False
        Me.GridViewWorksOrders.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewWorksOrders.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewWorksOrders.OptionsView.ShowAutoFilterRow = True
        Me.GridViewWorksOrders.OptionsView.ShowGroupPanel = False
        Me.GridViewWorksOrders.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn13, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Date"
        Me.GridColumn13.ColumnEdit = Me.RepositoryItemDateEdit3
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn13.FieldName = "StatusDate"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowFocus = False
        Me.GridColumn13.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 1
        Me.GridColumn13.Width = 120
        '
        'RepositoryItemDateEdit3
        '
        Me.RepositoryItemDateEdit3.AutoHeight = False
        Me.RepositoryItemDateEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit3.Name = "RepositoryItemDateEdit3"
        Me.RepositoryItemDateEdit3.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "User"
        Me.GridColumn14.FieldName = "StaffName"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowFocus = False
        Me.GridColumn14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 2
        Me.GridColumn14.Width = 94
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Property"
        Me.GridColumn17.FieldName = "MCPropertyName"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowFocus = False
        Me.GridColumn17.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 3
        Me.GridColumn17.Width = 113
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Start Date"
        Me.GridColumn21.ColumnEdit = Me.RepositoryItemDateEdit3
        Me.GridColumn21.FieldName = "DateFrom"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowFocus = False
        Me.GridColumn21.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 5
        Me.GridColumn21.Width = 113
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "End Date"
        Me.GridColumn22.ColumnEdit = Me.RepositoryItemDateEdit3
        Me.GridColumn22.FieldName = "DateTo"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowFocus = False
        Me.GridColumn22.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 7
        Me.GridColumn22.Width = 113
        '
        'GridColumn34
        '
        Me.GridColumn34.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn34.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumn34.Caption = "Description"
        Me.GridColumn34.FieldName = "Description"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.OptionsColumn.AllowFocus = False
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 6
        Me.GridColumn34.Width = 200
        '
        'GridColumn18
        '
        Me.GridColumn18.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.Caption = "Time Taken"
        Me.GridColumn18.FieldName = "WOTimeTaken"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 8
        '
        'GridColumn16
        '
        Me.GridColumn16.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn16.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn16.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn16.Caption = "Mileage"
        Me.GridColumn16.FieldName = "WOMileage"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 9
        '
        'GridColumn19
        '
        Me.GridColumn19.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn19.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn19.Caption = "Charge"
        Me.GridColumn19.DisplayFormat.FormatString = "#.00"
        Me.GridColumn19.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn19.FieldName = "WOEscrowCharge"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowFocus = False
        Me.GridColumn19.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn19.OptionsFilter.AllowFilter = False
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 4
        Me.GridColumn19.Width = 81
        '
        'GridColumn23
        '
        Me.GridColumn23.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn23.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn23.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn23.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn23.Caption = "Visible to Owner"
        Me.GridColumn23.FieldName = "WOVisibleToOwner"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 10
        Me.GridColumn23.Width = 100
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Assigned to"
        Me.GridColumn20.FieldName = "AssignedTo"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 11
        Me.GridColumn20.Width = 95
        '
        'GridColumn24
        '
        Me.GridColumn24.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn24.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn24.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn24.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn24.Caption = "Complete"
        Me.GridColumn24.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.GridColumn24.FieldName = "Complete"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowFocus = False
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 12
        Me.GridColumn24.Width = 76
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'tbOwnerAccounts
        '
        Me.tbOwnerAccounts.Controls.Add(Me.GridOwnerAccount)
        Me.tbOwnerAccounts.Name = "tbOwnerAccounts"
        Me.tbOwnerAccounts.Size = New System.Drawing.Size(846, 600)
        Me.tbOwnerAccounts.Text = "Owner Accounts"
        '
        'GridOwnerAccount
        '
        Me.GridOwnerAccount.DataSource = Me.BSOwnerAccount
        Me.GridOwnerAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOwnerAccount.Location = New System.Drawing.Point(0, 0)
        Me.GridOwnerAccount.MainView = Me.GridViewOwnerAccount
        Me.GridOwnerAccount.Name = "GridOwnerAccount"
        Me.GridOwnerAccount.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit4, Me.RepositoryItemDateEdit4})
        Me.GridOwnerAccount.Size = New System.Drawing.Size(846, 600)
        Me.GridOwnerAccount.TabIndex = 2
        Me.GridOwnerAccount.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOwnerAccount})
        '
        'GridViewOwnerAccount
        '
        Me.GridViewOwnerAccount.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn31, Me.GridColumn32, Me.GridColumn33, Me.GridColumn30})
        StyleFormatCondition5.Appearance.ForeColor = System.Drawing.Color.Green
        StyleFormatCondition5.Appearance.Options.UseForeColor = True
        StyleFormatCondition5.ApplyToRow = True
        StyleFormatCondition5.Column = Me.GridColumn27
        StyleFormatCondition5.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition5.Value1 = "I"
        StyleFormatCondition10.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition10.Appearance.Options.UseForeColor = True
        StyleFormatCondition10.ApplyToRow = True
        StyleFormatCondition10.Column = Me.GridColumn27
        StyleFormatCondition10.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition10.Value1 = "D"
        Me.GridViewOwnerAccount.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition5, StyleFormatCondition10})
        Me.GridViewOwnerAccount.GridControl = Me.GridOwnerAccount
        Me.GridViewOwnerAccount.Name = "GridViewOwnerAccount"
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
        Me.RepositoryItemDateEdit4.Name = "RepositoryItemDateEdit4"
        Me.RepositoryItemDateEdit4.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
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
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'tbLogons
        '
        Me.tbLogons.Controls.Add(Me.GridLogons)
        Me.tbLogons.Controls.Add(Me.PanelControl2)
        Me.tbLogons.Name = "tbLogons"
        Me.tbLogons.Size = New System.Drawing.Size(846, 600)
        Me.tbLogons.Text = "Logon's"
        '
        'GridLogons
        '
        Me.GridLogons.DataSource = Me.BSLogons
        Me.GridLogons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLogons.Location = New System.Drawing.Point(0, 0)
        Me.GridLogons.MainView = Me.GridViewLogons
        Me.GridLogons.Name = "GridLogons"
        Me.GridLogons.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit5, Me.RepositoryItemDateEdit5})
        Me.GridLogons.Size = New System.Drawing.Size(846, 573)
        Me.GridLogons.TabIndex = 3
        Me.GridLogons.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLogons})
        '
        'GridViewLogons
        '
        Me.GridViewLogons.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn35, Me.GridColumn38, Me.GridColumn36, Me.GridColumn39, Me.GridColumn37})
        Me.GridViewLogons.GridControl = Me.GridLogons
        Me.GridViewLogons.Name = "GridViewLogons"
        Me.GridViewLogons.OptionsBehavior.Editable = False
        Me.GridViewLogons.OptionsView.ColumnAutoWidth = False
        Me.GridViewLogons.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewLogons.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewLogons.OptionsView.ShowAutoFilterRow = True
        Me.GridViewLogons.OptionsView.ShowGroupPanel = False
        Me.GridViewLogons.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn35, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Logon Date"
        Me.GridColumn35.ColumnEdit = Me.RepositoryItemDateEdit5
        Me.GridColumn35.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn35.FieldName = "LogonDate"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.OptionsColumn.AllowFocus = False
        Me.GridColumn35.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 0
        Me.GridColumn35.Width = 144
        '
        'RepositoryItemDateEdit5
        '
        Me.RepositoryItemDateEdit5.AutoHeight = False
        Me.RepositoryItemDateEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit5.Name = "RepositoryItemDateEdit5"
        Me.RepositoryItemDateEdit5.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "IP Address"
        Me.GridColumn38.FieldName = "IPAddress"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.OptionsColumn.AllowFocus = False
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 4
        Me.GridColumn38.Width = 112
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "User"
        Me.GridColumn36.FieldName = "Description"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.OptionsColumn.AllowFocus = False
        Me.GridColumn36.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 1
        Me.GridColumn36.Width = 112
        '
        'GridColumn39
        '
        Me.GridColumn39.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn39.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn39.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn39.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn39.Caption = "Version"
        Me.GridColumn39.FieldName = "Version"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.OptionsColumn.AllowFocus = False
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 3
        '
        'GridColumn37
        '
        Me.GridColumn37.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn37.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn37.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn37.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn37.Caption = "Edition"
        Me.GridColumn37.FieldName = "Application"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.OptionsColumn.AllowFocus = False
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 2
        Me.GridColumn37.Width = 62
        '
        'RepositoryItemCheckEdit5
        '
        Me.RepositoryItemCheckEdit5.AutoHeight = False
        Me.RepositoryItemCheckEdit5.Name = "RepositoryItemCheckEdit5"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl6)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 573)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(846, 27)
        Me.PanelControl2.TabIndex = 4
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(20, 7)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(366, 13)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "Editions: A=Windows Application, W=Web (Online) Edition, P=Phone Edition"
        '
        'panelUserChangeTracking
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabPages)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "panelUserChangeTracking"
        Me.Size = New System.Drawing.Size(1088, 628)
        CType(Me.gleStaff.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.pnlOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOptions.ResumeLayout(False)
        Me.pnlOptions.PerformLayout()
        CType(Me.ckInserts.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleProperty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUpdates.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDeletes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabPages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPages.ResumeLayout(False)
        Me.tbBookings.ResumeLayout(False)
        CType(Me.gridBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbCleans.ResumeLayout(False)
        CType(Me.GridCleans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSCleans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCleans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbWorksOrders.ResumeLayout(False)
        CType(Me.GridWorksOrders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSWorksOrders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewWorksOrders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbOwnerAccounts.ResumeLayout(False)
        CType(Me.GridOwnerAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSOwnerAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOwnerAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit4.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbLogons.ResumeLayout(False)
        CType(Me.GridLogons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSLogons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewLogons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit5.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gleStaff As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDeleted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLocked As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ckDeletes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckUpdates As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckInserts As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gleProperty As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbTop As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tabPages As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbBookings As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gridBookings As DevExpress.XtraGrid.GridControl
    Friend WithEvents BSBookings As System.Windows.Forms.BindingSource
    Friend WithEvents GridViewBookings As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tbCleans As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbWorksOrders As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbOwnerAccounts As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents colStatusDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatusCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBookingID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMCPropertyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMCCommission As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateFrom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateTo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPoolHeat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colCancelled As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents GridCleans As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCleans As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents tbLogons As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BSCleans As System.Windows.Forms.BindingSource
    Friend WithEvents BSWorksOrders As System.Windows.Forms.BindingSource
    Friend WithEvents BSOwnerAccount As System.Windows.Forms.BindingSource
    Friend WithEvents BSLogons As System.Windows.Forms.BindingSource
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridWorksOrders As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewWorksOrders As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridOwnerAccount As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewOwnerAccount As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridLogons As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewLogons As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlOptions As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn41 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn42 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn43 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn44 As DevExpress.XtraGrid.Columns.GridColumn

End Class
