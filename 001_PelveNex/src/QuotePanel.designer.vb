<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuotePanel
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QuotePanel))
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.pnlControls = New DevExpress.XtraEditors.PanelControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GridPropertyQuoteList = New DevExpress.XtraGrid.GridControl()
        Me.BSPropertyQuotes = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colOwner = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Beds = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Config = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Baths = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GamesRoom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.Pool = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Spa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCurrency1I = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAvailability = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtBreakdown = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.txtPriceBreakdown = New DevExpress.XtraEditors.MemoEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.webUS = New System.Windows.Forms.WebBrowser()
        Me.pnlQuoteDates = New DevExpress.XtraEditors.PanelControl()
        Me.gleSelectedProperty = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSleeps = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.gleSupersiteAgent = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleRateSet = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblRateSet = New DevExpress.XtraEditors.LabelControl()
        Me.lblQuoteAsSupersiteAgent = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBedrooms = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.radQuoteProperties = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.chkPoolHeat = New DevExpress.XtraEditors.CheckEdit()
        Me.dtArrive = New DevExpress.XtraEditors.DateEdit()
        Me.btnQuote = New DevExpress.XtraEditors.SimpleButton()
        Me.dtDepart = New DevExpress.XtraEditors.DateEdit()
        Me.lblNights = New DevExpress.XtraEditors.LabelControl()
        Me.pnlAddAsBooking = New DevExpress.XtraEditors.PanelControl()
        Me.btnSaveQuotePopup = New DevExpress.XtraEditors.DropDownButton()
        Me.popupSaveQuote = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.txtQuoteTelephone = New DevExpress.XtraEditors.TextEdit()
        Me.txtQuoteEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtQuoteGuestName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSaveQuote = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GridPropertyQuoteList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSPropertyQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBreakdown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPriceBreakdown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlQuoteDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlQuoteDates.SuspendLayout()
        CType(Me.gleSelectedProperty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeps.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleSupersiteAgent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleRateSet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBedrooms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radQuoteProperties.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPoolHeat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtArrive.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtArrive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDepart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDepart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlAddAsBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAddAsBooking.SuspendLayout()
        CType(Me.popupSaveQuote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupSaveQuote.SuspendLayout()
        CType(Me.txtQuoteTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuoteEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuoteGuestName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlControls
        '
        Me.pnlControls.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlControls.Controls.Add(Me.SplitContainerControl1)
        Me.pnlControls.Controls.Add(Me.pnlQuoteDates)
        Me.pnlControls.Controls.Add(Me.pnlAddAsBooking)
        Me.pnlControls.Location = New System.Drawing.Point(0, 0)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(911, 699)
        Me.pnlControls.TabIndex = 0
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.DataBindings.Add(New System.Windows.Forms.Binding("SplitterPosition", My.MySettings.Default, "QuotePanelSplitterPosition", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 103)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GridPropertyQuoteList)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.txtPriceBreakdown)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.webUS)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(911, 568)
        Me.SplitContainerControl1.SplitterPosition = My.MySettings.Default.QuotePanelSplitterPosition
        Me.SplitContainerControl1.TabIndex = 12
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'GridPropertyQuoteList
        '
        Me.GridPropertyQuoteList.DataSource = Me.BSPropertyQuotes
        Me.GridPropertyQuoteList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPropertyQuoteList.Location = New System.Drawing.Point(0, 0)
        Me.GridPropertyQuoteList.LookAndFeel.SkinName = "Money Twins"
        Me.GridPropertyQuoteList.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GridPropertyQuoteList.MainView = Me.GridView1
        Me.GridPropertyQuoteList.Name = "GridPropertyQuoteList"
        Me.GridPropertyQuoteList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.txtBreakdown})
        Me.GridPropertyQuoteList.Size = New System.Drawing.Size(665, 568)
        Me.GridPropertyQuoteList.TabIndex = 0
        Me.GridPropertyQuoteList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colOwner, Me.colPropertyName, Me.Beds, Me.Config, Me.Baths, Me.GamesRoom, Me.Pool, Me.Spa, Me.colCurrency1I, Me.colAvailability, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.GridControl = Me.GridPropertyQuoteList
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsLayout.Columns.StoreAppearance = True
        Me.GridView1.OptionsLayout.LayoutVersion = "2"
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colOwner, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colOwner
        '
        Me.colOwner.Caption = "Owner"
        Me.colOwner.FieldName = "Owner"
        Me.colOwner.Name = "colOwner"
        Me.colOwner.OptionsColumn.AllowFocus = False
        Me.colOwner.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.colOwner.OptionsColumn.FixedWidth = True
        Me.colOwner.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.colOwner.Width = 100
        '
        'colPropertyName
        '
        Me.colPropertyName.Caption = "Property"
        Me.colPropertyName.FieldName = "PropertyName"
        Me.colPropertyName.Name = "colPropertyName"
        Me.colPropertyName.OptionsColumn.AllowFocus = False
        Me.colPropertyName.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colPropertyName.Visible = True
        Me.colPropertyName.VisibleIndex = 0
        Me.colPropertyName.Width = 208
        '
        'Beds
        '
        Me.Beds.AppearanceCell.Options.UseTextOptions = True
        Me.Beds.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Beds.AppearanceHeader.Options.UseTextOptions = True
        Me.Beds.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Beds.Caption = "Beds"
        Me.Beds.FieldName = "Bedrooms"
        Me.Beds.MaxWidth = 45
        Me.Beds.MinWidth = 45
        Me.Beds.Name = "Beds"
        Me.Beds.OptionsColumn.AllowFocus = False
        Me.Beds.OptionsColumn.FixedWidth = True
        Me.Beds.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Beds.Visible = True
        Me.Beds.VisibleIndex = 2
        Me.Beds.Width = 45
        '
        'Config
        '
        Me.Config.Caption = "Config"
        Me.Config.FieldName = "BedroomConfiguration"
        Me.Config.Name = "Config"
        Me.Config.OptionsColumn.AllowFocus = False
        Me.Config.OptionsColumn.FixedWidth = True
        Me.Config.ToolTip = "Bedroom Configuration e.g. KKQQTTT"
        '
        'Baths
        '
        Me.Baths.AppearanceCell.Options.UseTextOptions = True
        Me.Baths.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Baths.AppearanceHeader.Options.UseTextOptions = True
        Me.Baths.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Baths.Caption = "Baths"
        Me.Baths.DisplayFormat.FormatString = "#.#"
        Me.Baths.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Baths.FieldName = "Bathrooms"
        Me.Baths.MaxWidth = 50
        Me.Baths.MinWidth = 50
        Me.Baths.Name = "Baths"
        Me.Baths.OptionsColumn.AllowFocus = False
        Me.Baths.OptionsColumn.FixedWidth = True
        Me.Baths.Width = 50
        '
        'GamesRoom
        '
        Me.GamesRoom.AppearanceCell.Options.UseTextOptions = True
        Me.GamesRoom.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GamesRoom.AppearanceHeader.Options.UseTextOptions = True
        Me.GamesRoom.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GamesRoom.Caption = "Games"
        Me.GamesRoom.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GamesRoom.FieldName = "GamesRoom"
        Me.GamesRoom.MaxWidth = 55
        Me.GamesRoom.MinWidth = 55
        Me.GamesRoom.Name = "GamesRoom"
        Me.GamesRoom.OptionsColumn.AllowFocus = False
        Me.GamesRoom.OptionsColumn.FixedWidth = True
        Me.GamesRoom.Width = 55
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'Pool
        '
        Me.Pool.AppearanceCell.Options.UseTextOptions = True
        Me.Pool.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Pool.AppearanceHeader.Options.UseTextOptions = True
        Me.Pool.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Pool.Caption = "Pool"
        Me.Pool.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.Pool.FieldName = "Pool"
        Me.Pool.MaxWidth = 45
        Me.Pool.MinWidth = 45
        Me.Pool.Name = "Pool"
        Me.Pool.OptionsColumn.AllowFocus = False
        Me.Pool.OptionsColumn.FixedWidth = True
        Me.Pool.Width = 45
        '
        'Spa
        '
        Me.Spa.AppearanceCell.Options.UseTextOptions = True
        Me.Spa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Spa.AppearanceHeader.Options.UseTextOptions = True
        Me.Spa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Spa.Caption = "Spa"
        Me.Spa.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.Spa.FieldName = "Spa"
        Me.Spa.MaxWidth = 45
        Me.Spa.MinWidth = 45
        Me.Spa.Name = "Spa"
        Me.Spa.OptionsColumn.AllowFocus = False
        Me.Spa.OptionsColumn.FixedWidth = True
        Me.Spa.Width = 45
        '
        'colCurrency1I
        '
        Me.colCurrency1I.AppearanceHeader.Options.UseTextOptions = True
        Me.colCurrency1I.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colCurrency1I.Caption = "Tot Inc Tax"
        Me.colCurrency1I.FieldName = "Currency1I"
        Me.colCurrency1I.MaxWidth = 75
        Me.colCurrency1I.MinWidth = 75
        Me.colCurrency1I.Name = "colCurrency1I"
        Me.colCurrency1I.OptionsColumn.AllowFocus = False
        Me.colCurrency1I.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colCurrency1I.OptionsColumn.FixedWidth = True
        Me.colCurrency1I.Visible = True
        Me.colCurrency1I.VisibleIndex = 5
        '
        'colAvailability
        '
        Me.colAvailability.AppearanceHeader.Options.UseTextOptions = True
        Me.colAvailability.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAvailability.Caption = "Available?"
        Me.colAvailability.FieldName = "Availability"
        Me.colAvailability.Name = "colAvailability"
        Me.colAvailability.OptionsColumn.AllowFocus = False
        Me.colAvailability.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colAvailability.OptionsColumn.FixedWidth = True
        Me.colAvailability.Visible = True
        Me.colAvailability.VisibleIndex = 6
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Class"
        Me.GridColumn5.FieldName = "Class"
        Me.GridColumn5.MinWidth = 70
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 80
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Community"
        Me.GridColumn6.FieldName = "Community"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowFocus = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        Me.GridColumn6.Width = 99
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn7.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn7.Caption = "Sleeps"
        Me.GridColumn7.FieldName = "Sleeps"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.OptionsColumn.FixedWidth = True
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 3
        Me.GridColumn7.Width = 50
        '
        'txtBreakdown
        '
        Me.txtBreakdown.AutoHeight = False
        Me.txtBreakdown.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBreakdown.Name = "txtBreakdown"
        '
        'txtPriceBreakdown
        '
        Me.txtPriceBreakdown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPriceBreakdown.Location = New System.Drawing.Point(0, 261)
        Me.txtPriceBreakdown.MenuManager = Me.BarManager1
        Me.txtPriceBreakdown.Name = "txtPriceBreakdown"
        Me.txtPriceBreakdown.Properties.ReadOnly = True
        Me.txtPriceBreakdown.Size = New System.Drawing.Size(240, 307)
        Me.txtPriceBreakdown.TabIndex = 5
        Me.txtPriceBreakdown.UseOptimizedRendering = True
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1828, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 896)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1828, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 896)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1828, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 896)
        '
        'webUS
        '
        Me.webUS.Dock = System.Windows.Forms.DockStyle.Top
        Me.webUS.Location = New System.Drawing.Point(0, 0)
        Me.webUS.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webUS.Name = "webUS"
        Me.webUS.ScriptErrorsSuppressed = True
        Me.webUS.Size = New System.Drawing.Size(240, 261)
        Me.webUS.TabIndex = 4
        '
        'pnlQuoteDates
        '
        Me.pnlQuoteDates.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlQuoteDates.Controls.Add(Me.gleSelectedProperty)
        Me.pnlQuoteDates.Controls.Add(Me.LabelControl7)
        Me.pnlQuoteDates.Controls.Add(Me.cmbSleeps)
        Me.pnlQuoteDates.Controls.Add(Me.gleSupersiteAgent)
        Me.pnlQuoteDates.Controls.Add(Me.gleRateSet)
        Me.pnlQuoteDates.Controls.Add(Me.lblRateSet)
        Me.pnlQuoteDates.Controls.Add(Me.lblQuoteAsSupersiteAgent)
        Me.pnlQuoteDates.Controls.Add(Me.LabelControl4)
        Me.pnlQuoteDates.Controls.Add(Me.cmbBedrooms)
        Me.pnlQuoteDates.Controls.Add(Me.radQuoteProperties)
        Me.pnlQuoteDates.Controls.Add(Me.LabelControl6)
        Me.pnlQuoteDates.Controls.Add(Me.LabelControl5)
        Me.pnlQuoteDates.Controls.Add(Me.chkPoolHeat)
        Me.pnlQuoteDates.Controls.Add(Me.dtArrive)
        Me.pnlQuoteDates.Controls.Add(Me.btnQuote)
        Me.pnlQuoteDates.Controls.Add(Me.dtDepart)
        Me.pnlQuoteDates.Controls.Add(Me.lblNights)
        Me.pnlQuoteDates.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlQuoteDates.Location = New System.Drawing.Point(0, 0)
        Me.pnlQuoteDates.Name = "pnlQuoteDates"
        Me.pnlQuoteDates.Size = New System.Drawing.Size(911, 103)
        Me.pnlQuoteDates.TabIndex = 11
        '
        'gleSelectedProperty
        '
        Me.gleSelectedProperty.EditValue = 0
        Me.gleSelectedProperty.Location = New System.Drawing.Point(195, 52)
        Me.gleSelectedProperty.MenuManager = Me.BarManager1
        Me.gleSelectedProperty.Name = "gleSelectedProperty"
        Me.gleSelectedProperty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleSelectedProperty.Properties.DisplayMember = "PropertyName"
        Me.gleSelectedProperty.Properties.NullText = "<select property>"
        Me.gleSelectedProperty.Properties.ValueMember = "ID"
        Me.gleSelectedProperty.Properties.View = Me.GridView3
        Me.gleSelectedProperty.Size = New System.Drawing.Size(161, 20)
        Me.gleSelectedProperty.TabIndex = 14
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView3.OptionsView.EnableAppearanceOddRow = True
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn8, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Property"
        Me.GridColumn8.FieldName = "PropertyName"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(225, 80)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl7.TabIndex = 13
        Me.LabelControl7.Text = "Sleeps (0=all)"
        '
        'cmbSleeps
        '
        Me.cmbSleeps.EditValue = 0
        Me.cmbSleeps.Location = New System.Drawing.Point(297, 77)
        Me.cmbSleeps.MenuManager = Me.BarManager1
        Me.cmbSleeps.Name = "cmbSleeps"
        Me.cmbSleeps.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeps.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25"})
        Me.cmbSleeps.Size = New System.Drawing.Size(59, 20)
        Me.cmbSleeps.TabIndex = 12
        '
        'gleSupersiteAgent
        '
        Me.gleSupersiteAgent.Location = New System.Drawing.Point(361, 16)
        Me.gleSupersiteAgent.MenuManager = Me.BarManager1
        Me.gleSupersiteAgent.Name = "gleSupersiteAgent"
        Me.gleSupersiteAgent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleSupersiteAgent.Properties.DisplayMember = "Company"
        Me.gleSupersiteAgent.Properties.NullText = "Management Company Rates"
        Me.gleSupersiteAgent.Properties.ValueMember = "ID"
        Me.gleSupersiteAgent.Properties.View = Me.GridLookUpEdit1View
        Me.gleSupersiteAgent.Size = New System.Drawing.Size(188, 20)
        ToolTipTitleItem28.Text = "Quote As"
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = "Use this to quote rates for your chosen Agent. Any markup set by the agent will b" & _
    "e applied to the rates (unless you over-ride the rate set below)"
        SuperToolTip1.Items.Add(ToolTipTitleItem28)
        SuperToolTip1.Items.Add(ToolTipItem30)
        Me.gleSupersiteAgent.SuperTip = SuperToolTip1
        Me.gleSupersiteAgent.TabIndex = 9
        Me.gleSupersiteAgent.Visible = False
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn3, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Company"
        Me.GridColumn3.FieldName = "Company"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'gleRateSet
        '
        Me.gleRateSet.EditValue = "0"
        Me.gleRateSet.Location = New System.Drawing.Point(361, 77)
        Me.gleRateSet.MenuManager = Me.BarManager1
        Me.gleRateSet.Name = "gleRateSet"
        Me.gleRateSet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleRateSet.Properties.DisplayMember = "SetName"
        Me.gleRateSet.Properties.NullText = "Default Rate Set"
        Me.gleRateSet.Properties.ValueMember = "ID"
        Me.gleRateSet.Properties.View = Me.GridView2
        Me.gleRateSet.Size = New System.Drawing.Size(188, 20)
        ToolTipTitleItem29.Text = "Override Rate Set"
        ToolTipItem31.LeftIndent = 6
        ToolTipItem31.Text = "This will override the default rates with the rate set specified here. This will u" & _
    "se the rates exactly as defined in the rate set with no mark-up."
        SuperToolTip2.Items.Add(ToolTipTitleItem29)
        SuperToolTip2.Items.Add(ToolTipItem31)
        Me.gleRateSet.SuperTip = SuperToolTip2
        Me.gleRateSet.TabIndex = 11
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn4, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Set Name"
        Me.GridColumn4.FieldName = "SetName"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        '
        'lblRateSet
        '
        Me.lblRateSet.Location = New System.Drawing.Point(361, 62)
        Me.lblRateSet.Name = "lblRateSet"
        Me.lblRateSet.Size = New System.Drawing.Size(83, 13)
        Me.lblRateSet.TabIndex = 10
        Me.lblRateSet.Text = "Override rate set"
        '
        'lblQuoteAsSupersiteAgent
        '
        Me.lblQuoteAsSupersiteAgent.Location = New System.Drawing.Point(361, 1)
        Me.lblQuoteAsSupersiteAgent.Name = "lblQuoteAsSupersiteAgent"
        Me.lblQuoteAsSupersiteAgent.Size = New System.Drawing.Size(44, 13)
        Me.lblQuoteAsSupersiteAgent.TabIndex = 8
        Me.lblQuoteAsSupersiteAgent.Text = "Quote as"
        Me.lblQuoteAsSupersiteAgent.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(42, 80)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "Bedrooms (0=all)"
        '
        'cmbBedrooms
        '
        Me.cmbBedrooms.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "QuoteManager_NumberOfBedrooms", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbBedrooms.EditValue = 0
        Me.cmbBedrooms.Location = New System.Drawing.Point(131, 77)
        Me.cmbBedrooms.MenuManager = Me.BarManager1
        Me.cmbBedrooms.Name = "cmbBedrooms"
        Me.cmbBedrooms.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBedrooms.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbBedrooms.Size = New System.Drawing.Size(58, 20)
        Me.cmbBedrooms.TabIndex = 6
        '
        'radQuoteProperties
        '
        Me.radQuoteProperties.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "QuotManager_radQuoteProperties", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.radQuoteProperties.EditValue = 1
        Me.radQuoteProperties.Location = New System.Drawing.Point(195, 3)
        Me.radQuoteProperties.MenuManager = Me.BarManager1
        Me.radQuoteProperties.Name = "radQuoteProperties"
        Me.radQuoteProperties.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "All available properties"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Selected Property")})
        Me.radQuoteProperties.Size = New System.Drawing.Size(161, 46)
        Me.radQuoteProperties.TabIndex = 5
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(3, 32)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl6.TabIndex = 2
        Me.LabelControl6.Text = "Depart"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl5.TabIndex = 1
        Me.LabelControl5.Text = "Arrive"
        '
        'chkPoolHeat
        '
        Me.chkPoolHeat.EditValue = 0
        Me.chkPoolHeat.Location = New System.Drawing.Point(555, 49)
        Me.chkPoolHeat.Name = "chkPoolHeat"
        Me.chkPoolHeat.Properties.Caption = "Include Pool Heat?"
        Me.chkPoolHeat.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkPoolHeat.Properties.ValueChecked = -1
        Me.chkPoolHeat.Properties.ValueUnchecked = 0
        Me.chkPoolHeat.Size = New System.Drawing.Size(117, 19)
        Me.chkPoolHeat.TabIndex = 0
        '
        'dtArrive
        '
        Me.dtArrive.EditValue = Nothing
        Me.dtArrive.Location = New System.Drawing.Point(42, 3)
        Me.dtArrive.Name = "dtArrive"
        Me.dtArrive.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtArrive.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtArrive.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtArrive.Properties.DisplayFormat.FormatString = "d MMM yyyy (ddd)"
        Me.dtArrive.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtArrive.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dtArrive.Size = New System.Drawing.Size(147, 20)
        Me.dtArrive.TabIndex = 0
        '
        'btnQuote
        '
        Me.btnQuote.Image = My.Resources.Resources.navQuote16
        Me.btnQuote.Location = New System.Drawing.Point(594, 77)
        Me.btnQuote.Name = "btnQuote"
        Me.btnQuote.Size = New System.Drawing.Size(78, 20)
        Me.btnQuote.TabIndex = 2
        Me.btnQuote.Text = "Quote"
        '
        'dtDepart
        '
        Me.dtDepart.EditValue = Nothing
        Me.dtDepart.Location = New System.Drawing.Point(42, 29)
        Me.dtDepart.Name = "dtDepart"
        Me.dtDepart.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtDepart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDepart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtDepart.Properties.DisplayFormat.FormatString = "d MMM yyyy (ddd)"
        Me.dtDepart.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtDepart.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dtDepart.Size = New System.Drawing.Size(147, 20)
        Me.dtDepart.TabIndex = 1
        '
        'lblNights
        '
        Me.lblNights.Location = New System.Drawing.Point(42, 55)
        Me.lblNights.Name = "lblNights"
        Me.lblNights.Size = New System.Drawing.Size(34, 13)
        Me.lblNights.TabIndex = 4
        Me.lblNights.Text = "Nights:"
        '
        'pnlAddAsBooking
        '
        Me.pnlAddAsBooking.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlAddAsBooking.Controls.Add(Me.btnSaveQuotePopup)
        Me.pnlAddAsBooking.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlAddAsBooking.Enabled = False
        Me.pnlAddAsBooking.Location = New System.Drawing.Point(0, 671)
        Me.pnlAddAsBooking.Name = "pnlAddAsBooking"
        Me.pnlAddAsBooking.Size = New System.Drawing.Size(911, 28)
        Me.pnlAddAsBooking.TabIndex = 3
        '
        'btnSaveQuotePopup
        '
        Me.btnSaveQuotePopup.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSaveQuotePopup.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnSaveQuotePopup.DropDownControl = Me.popupSaveQuote
        Me.btnSaveQuotePopup.Image = My.Resources.Resources.NavEditUser
        Me.btnSaveQuotePopup.Location = New System.Drawing.Point(0, 0)
        Me.btnSaveQuotePopup.MenuManager = Me.BarManager1
        Me.btnSaveQuotePopup.Name = "btnSaveQuotePopup"
        Me.btnSaveQuotePopup.Size = New System.Drawing.Size(111, 28)
        ToolTipTitleItem30.Text = "Save Quote"
        ToolTipItem32.LeftIndent = 6
        ToolTipItem32.Text = "This will save the selected quote. Once you have saved a quote you can edit, emai" & _
    "l and convert the quote to a booking."
        SuperToolTip3.Items.Add(ToolTipTitleItem30)
        SuperToolTip3.Items.Add(ToolTipItem32)
        Me.btnSaveQuotePopup.SuperTip = SuperToolTip3
        Me.btnSaveQuotePopup.TabIndex = 4
        Me.btnSaveQuotePopup.Text = "Save Quote"
        '
        'popupSaveQuote
        '
        Me.popupSaveQuote.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupSaveQuote.Controls.Add(Me.txtQuoteTelephone)
        Me.popupSaveQuote.Controls.Add(Me.txtQuoteEmail)
        Me.popupSaveQuote.Controls.Add(Me.txtQuoteGuestName)
        Me.popupSaveQuote.Controls.Add(Me.LabelControl3)
        Me.popupSaveQuote.Controls.Add(Me.LabelControl2)
        Me.popupSaveQuote.Controls.Add(Me.LabelControl1)
        Me.popupSaveQuote.Controls.Add(Me.btnSaveQuote)
        Me.popupSaveQuote.Location = New System.Drawing.Point(810, 705)
        Me.popupSaveQuote.Manager = Me.BarManager1
        Me.popupSaveQuote.Name = "popupSaveQuote"
        Me.popupSaveQuote.Size = New System.Drawing.Size(263, 125)
        Me.popupSaveQuote.TabIndex = 4
        Me.popupSaveQuote.Visible = False
        '
        'txtQuoteTelephone
        '
        Me.txtQuoteTelephone.Location = New System.Drawing.Point(90, 62)
        Me.txtQuoteTelephone.MenuManager = Me.BarManager1
        Me.txtQuoteTelephone.Name = "txtQuoteTelephone"
        Me.txtQuoteTelephone.Properties.MaxLength = 25
        Me.txtQuoteTelephone.Size = New System.Drawing.Size(164, 20)
        Me.txtQuoteTelephone.TabIndex = 6
        '
        'txtQuoteEmail
        '
        Me.txtQuoteEmail.Location = New System.Drawing.Point(90, 36)
        Me.txtQuoteEmail.MenuManager = Me.BarManager1
        Me.txtQuoteEmail.Name = "txtQuoteEmail"
        Me.txtQuoteEmail.Properties.MaxLength = 50
        Me.txtQuoteEmail.Size = New System.Drawing.Size(164, 20)
        ToolTipTitleItem31.Text = "Guest Email Address"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip4.Items.Add(ToolTipTitleItem31)
        SuperToolTip4.Items.Add(ToolTipItem1)
        Me.txtQuoteEmail.SuperTip = SuperToolTip4
        Me.txtQuoteEmail.TabIndex = 5
        '
        'txtQuoteGuestName
        '
        Me.txtQuoteGuestName.Location = New System.Drawing.Point(90, 10)
        Me.txtQuoteGuestName.MenuManager = Me.BarManager1
        Me.txtQuoteGuestName.Name = "txtQuoteGuestName"
        Me.txtQuoteGuestName.Properties.MaxLength = 50
        Me.txtQuoteGuestName.Size = New System.Drawing.Size(164, 20)
        Me.txtQuoteGuestName.TabIndex = 4
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 65)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "Guest tel."
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 39)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Guest email"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Guest name"
        '
        'btnSaveQuote
        '
        Me.btnSaveQuote.Image = My.Resources.Resources.NavEditUser
        Me.btnSaveQuote.Location = New System.Drawing.Point(163, 88)
        Me.btnSaveQuote.Name = "btnSaveQuote"
        Me.btnSaveQuote.Size = New System.Drawing.Size(91, 27)
        ToolTipTitleItem32.Text = "Save Quote"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip5.Items.Add(ToolTipTitleItem32)
        SuperToolTip5.Items.Add(ToolTipItem2)
        Me.btnSaveQuote.SuperTip = SuperToolTip5
        Me.btnSaveQuote.TabIndex = 0
        Me.btnSaveQuote.Text = "Save Quote"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(435, 59)
        Me.LayoutControlGroup3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Agent"
        Me.GridColumn1.FieldName = "FileAs"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Company"
        Me.GridColumn2.FieldName = "Company"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'QuotePanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.popupSaveQuote)
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.MinimumSize = New System.Drawing.Size(560, 134)
        Me.Name = "QuotePanel"
        Me.Size = New System.Drawing.Size(1828, 896)
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GridPropertyQuoteList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSPropertyQuotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBreakdown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPriceBreakdown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlQuoteDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlQuoteDates.ResumeLayout(False)
        Me.pnlQuoteDates.PerformLayout()
        CType(Me.gleSelectedProperty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeps.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleSupersiteAgent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleRateSet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBedrooms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radQuoteProperties.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPoolHeat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtArrive.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtArrive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDepart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDepart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlAddAsBooking, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAddAsBooking.ResumeLayout(False)
        CType(Me.popupSaveQuote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupSaveQuote.ResumeLayout(False)
        Me.popupSaveQuote.PerformLayout()
        CType(Me.txtQuoteTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuoteEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuoteGuestName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlControls As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtDepart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtArrive As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnQuote As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents webUS As System.Windows.Forms.WebBrowser
    Friend WithEvents pnlQuoteDates As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkPoolHeat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pnlAddAsBooking As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridPropertyQuoteList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colOwner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCurrency1I As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAvailability As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BSPropertyQuotes As System.Windows.Forms.BindingSource
    Friend WithEvents lblNights As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Beds As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Baths As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GamesRoom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents Pool As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Spa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Config As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnSaveQuotePopup As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popupSaveQuote As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents btnSaveQuote As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtQuoteTelephone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtQuoteEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtQuoteGuestName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBedrooms As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents radQuoteProperties As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents gleSupersiteAgent As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblQuoteAsSupersiteAgent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gleRateSet As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblRateSet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSleeps As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtBreakdown As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents txtPriceBreakdown As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents gleSelectedProperty As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
End Class
