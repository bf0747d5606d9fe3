Partial Class PanelBookingsSchedule
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Dim DailyPrintStyle1 As DevExpress.XtraScheduler.Printing.DailyPrintStyle = New DevExpress.XtraScheduler.Printing.DailyPrintStyle()
        Dim WeeklyPrintStyle1 As DevExpress.XtraScheduler.Printing.WeeklyPrintStyle = New DevExpress.XtraScheduler.Printing.WeeklyPrintStyle()
        Dim MonthlyPrintStyle1 As DevExpress.XtraScheduler.Printing.MonthlyPrintStyle = New DevExpress.XtraScheduler.Printing.MonthlyPrintStyle()
        Dim TriFoldPrintStyle1 As DevExpress.XtraScheduler.Printing.TriFoldPrintStyle = New DevExpress.XtraScheduler.Printing.TriFoldPrintStyle()
        Dim CalendarDetailsPrintStyle1 As DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle = New DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle()
        Dim MemoPrintStyle1 As DevExpress.XtraScheduler.Printing.MemoPrintStyle = New DevExpress.XtraScheduler.Printing.MemoPrintStyle()
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeScaleMonth1 As DevExpress.XtraScheduler.TimeScaleMonth = New DevExpress.XtraScheduler.TimeScaleMonth()
        Dim TimeScaleFixedInterval1 As DevExpress.XtraScheduler.TimeScaleFixedInterval = New DevExpress.XtraScheduler.TimeScaleFixedInterval()
        Dim TimeScaleDay1 As DevExpress.XtraScheduler.TimeScaleDay = New DevExpress.XtraScheduler.TimeScaleDay()
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelBookingsSchedule))
        Me.tabBookings = New DevExpress.XtraTab.XtraTabControl()
        Me.tabAllProperties = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.ResourcesTree1 = New DevExpress.XtraScheduler.UI.ResourcesTree()
        Me.ResourceTreeColumn1 = New DevExpress.XtraScheduler.Native.ResourceTreeColumn()
        Me.ResourceTreeColumn2 = New DevExpress.XtraScheduler.Native.ResourceTreeColumn()
        Me.ResourceTreeCommunity = New DevExpress.XtraScheduler.Native.ResourceTreeColumn()
        Me.ResourceTreeAoACategory = New DevExpress.XtraScheduler.Native.ResourceTreeColumn()
        Me.gleAOACategoryResourceHeader = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAOAProperty = New DevExpress.XtraScheduler.Native.ResourceTreeColumn()
        Me.colResourceTreeID = New DevExpress.XtraScheduler.Native.ResourceTreeColumn()
        Me.sc1 = New DevExpress.XtraScheduler.SchedulerControl()
        Me.SS1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.BSAllBookings = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSResources = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnViewProperty = New DevExpress.XtraEditors.SimpleButton()
        Me.btnShowDateNavigator = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCut = New DevExpress.XtraEditors.SimpleButton()
        Me.btnShowUnallocatedAOAProperties = New DevExpress.XtraEditors.SimpleButton()
        Me.lblAOAInfo = New DevExpress.XtraEditors.LabelControl()
        Me.tabColorSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnResetPopupWindowPositions = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlMCSchedule = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefreshMCView = New DevExpress.XtraEditors.SimpleButton()
        Me.gleMCs = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.bsMCs = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMCName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.radColorScheme = New DevExpress.XtraEditors.RadioGroup()
        Me.btnFilter = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlColors = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.colMCBookings = New DevExpress.XtraEditors.ColorEdit()
        Me.colOwnerBookings = New DevExpress.XtraEditors.ColorEdit()
        Me.ckShowDays = New DevExpress.XtraEditors.CheckEdit()
        Me.btnContrast = New DevExpress.XtraEditors.SimpleButton()
        Me.TrackerRescourcesPerPage = New DevExpress.XtraEditors.TrackBarControl()
        Me.lblPropertiesPerPage = New DevExpress.XtraEditors.LabelControl()
        Me.ckHighlightSelectedDays = New DevExpress.XtraEditors.CheckEdit()
        Me.tabTools = New DevExpress.XtraTab.XtraTabPage()
        Me.btniCal = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.DateNavigator1 = New DevExpress.XtraScheduler.DateNavigator()
        Me.BSBookingCategories = New System.Windows.Forms.BindingSource(Me.components)
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.Link1 = New DevExpress.XtraPrinting.Link(Me.components)
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.DockPanelUnallocatedAOABookings = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.BSBookings = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewBookings = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gleProperty = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gleAOACategory = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBookingCategory = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnScrollScheduleToFocussedDate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPaste = New DevExpress.XtraEditors.SimpleButton()
        Me.ckShowOnlyAvailableInScheduler = New DevExpress.XtraEditors.CheckEdit()
        Me.DockPanelDateNavigator = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer1 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.BSProperties = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.tabBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBookings.SuspendLayout()
        Me.tabAllProperties.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.ResourcesTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleAOACategoryResourceHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sc1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSAllBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSResources, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.tabColorSettings.SuspendLayout()
        CType(Me.pnlMCSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMCSchedule.SuspendLayout()
        CType(Me.gleMCs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsMCs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radColorScheme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlColors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlColors.SuspendLayout()
        CType(Me.colMCBookings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colOwnerBookings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackerRescourcesPerPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackerRescourcesPerPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckHighlightSelectedDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTools.SuspendLayout()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBookingCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanelUnallocatedAOABookings.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleAOACategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.ckShowOnlyAvailableInScheduler.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanelDateNavigator.SuspendLayout()
        Me.ControlContainer1.SuspendLayout()
        CType(Me.BSProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabBookings
        '
        Me.tabBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabBookings.Location = New System.Drawing.Point(352, 0)
        Me.tabBookings.Name = "tabBookings"
        Me.tabBookings.SelectedTabPage = Me.tabAllProperties
        Me.tabBookings.Size = New System.Drawing.Size(1232, 869)
        Me.tabBookings.TabIndex = 0
        Me.tabBookings.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabAllProperties, Me.tabColorSettings, Me.tabTools})
        '
        'tabAllProperties
        '
        Me.tabAllProperties.Controls.Add(Me.SplitContainerControl2)
        Me.tabAllProperties.Controls.Add(Me.PanelControl1)
        Me.tabAllProperties.Image = CType(resources.GetObject("tabAllProperties.Image"), System.Drawing.Image)
        Me.tabAllProperties.Name = "tabAllProperties"
        Me.tabAllProperties.Size = New System.Drawing.Size(1226, 838)
        Me.tabAllProperties.Text = "Reservations"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.DataBindings.Add(New System.Windows.Forms.Binding("SplitterPosition", My.MySettings.Default, "BookingsManagerLeftSplitterPosition", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.ResourcesTree1)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.sc1)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(1226, 813)
        Me.SplitContainerControl2.SplitterPosition = My.MySettings.Default.BookingsManagerLeftSplitterPosition
        Me.SplitContainerControl2.TabIndex = 4
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'ResourcesTree1
        '
        Me.ResourcesTree1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.ResourceTreeColumn1, Me.ResourceTreeColumn2, Me.ResourceTreeCommunity, Me.ResourceTreeAoACategory, Me.colAOAProperty, Me.colResourceTreeID})
        Me.ResourcesTree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResourcesTree1.Location = New System.Drawing.Point(0, 0)
        Me.ResourcesTree1.Name = "ResourcesTree1"
        Me.ResourcesTree1.OptionsBehavior.Editable = False
        Me.ResourcesTree1.OptionsBehavior.EnableFiltering = True
        Me.ResourcesTree1.OptionsView.AutoWidth = False
        Me.ResourcesTree1.OptionsView.EnableAppearanceEvenRow = True
        Me.ResourcesTree1.OptionsView.EnableAppearanceOddRow = True
        Me.ResourcesTree1.OptionsView.ShowAutoFilterRow = True
        Me.ResourcesTree1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gleAOACategoryResourceHeader})
        Me.ResourcesTree1.SchedulerControl = Me.sc1
        Me.ResourcesTree1.Size = New System.Drawing.Size(200, 813)
        Me.ResourcesTree1.TabIndex = 3
        '
        'ResourceTreeColumn1
        '
        Me.ResourceTreeColumn1.Caption = "Property"
        Me.ResourceTreeColumn1.FieldName = "MCPropertyName"
        Me.ResourceTreeColumn1.Fixed = DevExpress.XtraTreeList.Columns.FixedStyle.Left
        Me.ResourceTreeColumn1.Name = "ResourceTreeColumn1"
        Me.ResourceTreeColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraTreeList.Columns.AutoFilterCondition.Contains
        Me.ResourceTreeColumn1.OptionsFilter.FilterPopupMode = DevExpress.XtraTreeList.FilterPopupMode.CheckedList
        Me.ResourceTreeColumn1.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.ResourceTreeColumn1.Visible = True
        Me.ResourceTreeColumn1.VisibleIndex = 0
        Me.ResourceTreeColumn1.Width = 139
        '
        'ResourceTreeColumn2
        '
        Me.ResourceTreeColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.ResourceTreeColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ResourceTreeColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.ResourceTreeColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ResourceTreeColumn2.Caption = "Beds"
        Me.ResourceTreeColumn2.FieldName = "Bedrooms"
        Me.ResourceTreeColumn2.Name = "ResourceTreeColumn2"
        Me.ResourceTreeColumn2.OptionsFilter.AutoFilterCondition = DevExpress.XtraTreeList.Columns.AutoFilterCondition.Equals
        Me.ResourceTreeColumn2.OptionsFilter.FilterPopupMode = DevExpress.XtraTreeList.FilterPopupMode.CheckedList
        Me.ResourceTreeColumn2.Visible = True
        Me.ResourceTreeColumn2.VisibleIndex = 1
        Me.ResourceTreeColumn2.Width = 55
        '
        'ResourceTreeCommunity
        '
        Me.ResourceTreeCommunity.Caption = "Community"
        Me.ResourceTreeCommunity.FieldName = "Community"
        Me.ResourceTreeCommunity.Name = "ResourceTreeCommunity"
        Me.ResourceTreeCommunity.OptionsFilter.FilterPopupMode = DevExpress.XtraTreeList.FilterPopupMode.CheckedList
        Me.ResourceTreeCommunity.Visible = True
        Me.ResourceTreeCommunity.VisibleIndex = 2
        '
        'ResourceTreeAoACategory
        '
        Me.ResourceTreeAoACategory.Caption = "AOA Category"
        Me.ResourceTreeAoACategory.ColumnEdit = Me.gleAOACategoryResourceHeader
        Me.ResourceTreeAoACategory.FieldName = "AOACategory"
        Me.ResourceTreeAoACategory.Name = "ResourceTreeAoACategory"
        Me.ResourceTreeAoACategory.OptionsFilter.FilterPopupMode = DevExpress.XtraTreeList.FilterPopupMode.CheckedList
        Me.ResourceTreeAoACategory.Visible = True
        Me.ResourceTreeAoACategory.VisibleIndex = 3
        Me.ResourceTreeAoACategory.Width = 121
        '
        'gleAOACategoryResourceHeader
        '
        Me.gleAOACategoryResourceHeader.AutoHeight = False
        Me.gleAOACategoryResourceHeader.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleAOACategoryResourceHeader.DisplayMember = "Description"
        Me.gleAOACategoryResourceHeader.Name = "gleAOACategoryResourceHeader"
        Me.gleAOACategoryResourceHeader.NullText = ""
        Me.gleAOACategoryResourceHeader.ValueMember = "ID"
        Me.gleAOACategoryResourceHeader.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "AOA Category"
        Me.GridColumn1.FieldName = "Description"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'colAOAProperty
        '
        Me.colAOAProperty.Caption = "AOAProperty"
        Me.colAOAProperty.FieldName = "AOAProperty"
        Me.colAOAProperty.Name = "colAOAProperty"
        Me.colAOAProperty.OptionsColumn.ShowInCustomizationForm = False
        Me.colAOAProperty.OptionsColumn.ShowInExpressionEditor = False
        '
        'colResourceTreeID
        '
        Me.colResourceTreeID.Caption = "ID"
        Me.colResourceTreeID.FieldName = "ID"
        Me.colResourceTreeID.Name = "colResourceTreeID"
        '
        'sc1
        '
        Me.sc1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Timeline
        Me.sc1.Appearance.HeaderCaption.Options.UseTextOptions = True
        Me.sc1.Appearance.HeaderCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.sc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sc1.LimitInterval.Duration = System.TimeSpan.Parse("32872.00:00:00")
        Me.sc1.LimitInterval.Start = New Date(2000, 5, 1, 0, 0, 0, 0)
        Me.sc1.Location = New System.Drawing.Point(0, 0)
        Me.sc1.LookAndFeel.SkinName = "Money Twins"
        Me.sc1.Name = "sc1"
        Me.sc1.OptionsBehavior.ClientTimeZoneId = "US Eastern Standard Time"
        Me.sc1.OptionsBehavior.SelectOnRightClick = True
        Me.sc1.OptionsCustomization.AllowAppointmentConflicts = DevExpress.XtraScheduler.AppointmentConflictsMode.Custom
        Me.sc1.OptionsCustomization.AllowAppointmentCopy = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowAppointmentCreate = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowAppointmentDelete = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowAppointmentDrag = DevExpress.XtraScheduler.UsedAppointmentType.All
        Me.sc1.OptionsCustomization.AllowAppointmentEdit = DevExpress.XtraScheduler.UsedAppointmentType.All
        Me.sc1.OptionsCustomization.AllowAppointmentResize = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowDisplayAppointmentForm = DevExpress.XtraScheduler.AllowDisplayAppointmentForm.Always
        Me.sc1.OptionsCustomization.AllowInplaceEditor = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsPrint.PrintStyle = DevExpress.XtraScheduler.Printing.SchedulerPrintStyleKind.Weekly
        Me.sc1.OptionsRangeControl.AllowChangeActiveView = False
        Me.sc1.OptionsView.NavigationButtons.NextCaption = "Next Booking"
        Me.sc1.OptionsView.NavigationButtons.PrevCaption = "Previous Booking"
        Me.sc1.OptionsView.NavigationButtons.Visibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Never
        Me.sc1.OptionsView.ResourceHeaders.RotateCaption = False
        Me.sc1.OptionsView.ToolTipVisibility = DevExpress.XtraScheduler.ToolTipVisibility.Always
        MonthlyPrintStyle1.ResourceOptions.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.Resource
        MonthlyPrintStyle1.ResourceOptions.PrintAllResourcesOnOnePage = False
        MonthlyPrintStyle1.ResourceOptions.ResourcesPerPage = 20
        Me.sc1.PrintStyles.Add(DailyPrintStyle1)
        Me.sc1.PrintStyles.Add(WeeklyPrintStyle1)
        Me.sc1.PrintStyles.Add(MonthlyPrintStyle1)
        Me.sc1.PrintStyles.Add(TriFoldPrintStyle1)
        Me.sc1.PrintStyles.Add(CalendarDetailsPrintStyle1)
        Me.sc1.PrintStyles.Add(MemoPrintStyle1)
        Me.sc1.ResourceNavigator.Buttons.Append.Enabled = False
        Me.sc1.ResourceNavigator.Buttons.Append.Visible = False
        Me.sc1.ResourceNavigator.Buttons.Remove.Enabled = False
        Me.sc1.ResourceNavigator.Buttons.Remove.Visible = False
        Me.sc1.ResourceNavigator.Visibility = DevExpress.XtraScheduler.ResourceNavigatorVisibility.Always
        Me.sc1.Size = New System.Drawing.Size(1021, 813)
        Me.sc1.Start = New Date(2009, 6, 1, 0, 0, 0, 0)
        Me.sc1.Storage = Me.SS1
        Me.sc1.TabIndex = 1
        Me.sc1.Text = "SchedulerControl1"
        Me.sc1.ToolTipController = Me.ToolTipController1
        Me.sc1.Views.DayView.Enabled = False
        Me.sc1.Views.DayView.TimeRulers.Add(TimeRuler1)
        Me.sc1.Views.GanttView.Enabled = False
        Me.sc1.Views.MonthView.Enabled = False
        Me.sc1.Views.TimelineView.Appearance.HeaderCaption.Options.UseTextOptions = True
        Me.sc1.Views.TimelineView.Appearance.HeaderCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.sc1.Views.TimelineView.Appearance.ResourceHeaderCaption.Options.UseTextOptions = True
        Me.sc1.Views.TimelineView.Appearance.ResourceHeaderCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.sc1.Views.TimelineView.Appearance.ResourceHeaderCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.sc1.Views.TimelineView.AppointmentDisplayOptions.AppointmentHeight = 20
        Me.sc1.Views.TimelineView.AppointmentDisplayOptions.ContinueArrowDisplayType = DevExpress.XtraScheduler.AppointmentContinueArrowDisplayType.Auto
        Me.sc1.Views.TimelineView.AppointmentDisplayOptions.EndTimeVisibility = DevExpress.XtraScheduler.AppointmentTimeVisibility.Never
        Me.sc1.Views.TimelineView.AppointmentDisplayOptions.SnapToCellsMode = DevExpress.XtraScheduler.AppointmentSnapToCellsMode.Never
        Me.sc1.Views.TimelineView.AppointmentDisplayOptions.StartTimeVisibility = DevExpress.XtraScheduler.AppointmentTimeVisibility.Never
        Me.sc1.Views.TimelineView.CellsAutoHeightOptions.Enabled = True
        Me.sc1.Views.TimelineView.CellsAutoHeightOptions.MinHeight = 22
        Me.sc1.Views.TimelineView.GroupSeparatorWidth = 1
        Me.sc1.Views.TimelineView.ResourcesPerPage = 15
        TimeScaleMonth1.DisplayFormat = "MMMM yyyy"
        TimeScaleFixedInterval1.DisplayFormat = "ddd"
        TimeScaleFixedInterval1.DisplayName = "Day"
        TimeScaleFixedInterval1.Enabled = False
        TimeScaleFixedInterval1.Value = System.TimeSpan.Parse("1.00:00:00")
        TimeScaleFixedInterval1.Width = 31
        TimeScaleDay1.DisplayFormat = "dd"
        TimeScaleDay1.DisplayName = "Date"
        TimeScaleDay1.Width = 22
        Me.sc1.Views.TimelineView.Scales.Add(TimeScaleMonth1)
        Me.sc1.Views.TimelineView.Scales.Add(TimeScaleFixedInterval1)
        Me.sc1.Views.TimelineView.Scales.Add(TimeScaleDay1)
        Me.sc1.Views.TimelineView.SelectionBar.Height = 1
        Me.sc1.Views.TimelineView.ShowResourceHeaders = False
        Me.sc1.Views.TimelineView.TimelineScrollBarVisible = True
        Me.sc1.Views.TimelineView.WorkTime.End = System.TimeSpan.Parse("23:59:59")
        Me.sc1.Views.TimelineView.WorkTime.Start = System.TimeSpan.Parse("00:00:00")
        Me.sc1.Views.WeekView.Enabled = False
        Me.sc1.Views.WorkWeekView.Enabled = False
        Me.sc1.Views.WorkWeekView.TimeRulers.Add(TimeRuler2)
        '
        'SS1
        '
        Me.SS1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("AOARank", "AOARank", DevExpress.XtraScheduler.FieldValueType.[Integer]))
        Me.SS1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("AOACategory", "AOACategory", DevExpress.XtraScheduler.FieldValueType.[Integer]))
        Me.SS1.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("ID", "ID", DevExpress.XtraScheduler.FieldValueType.[Integer]))
        Me.SS1.Appointments.DataSource = Me.BSAllBookings
        Me.SS1.Appointments.Mappings.AllDay = "AllDay"
        Me.SS1.Appointments.Mappings.Description = "Description"
        Me.SS1.Appointments.Mappings.End = "DateTo"
        Me.SS1.Appointments.Mappings.RecurrenceInfo = "RecurrenceInfo"
        Me.SS1.Appointments.Mappings.ReminderInfo = "ReminderInfo"
        Me.SS1.Appointments.Mappings.ResourceId = "VillaID"
        Me.SS1.Appointments.Mappings.Start = "DateFrom"
        Me.SS1.Appointments.Mappings.Subject = "Name"
        Me.SS1.Appointments.Mappings.Type = "Type"
        Me.SS1.RemindersCheckInterval = 60000
        Me.SS1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("Bedrooms", "Bedrooms", DevExpress.XtraScheduler.FieldValueType.[Integer]))
        Me.SS1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("SupplierProperty", "SupplierProperty", DevExpress.XtraScheduler.FieldValueType.[Boolean]))
        Me.SS1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("AOAProperty", "AOAProperty", DevExpress.XtraScheduler.FieldValueType.[Boolean]))
        Me.SS1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("AOARank", "AOARank", DevExpress.XtraScheduler.FieldValueType.[Integer]))
        Me.SS1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("AOACategory", "AOACategory", DevExpress.XtraScheduler.FieldValueType.[Integer]))
        Me.SS1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("Community", "Community", DevExpress.XtraScheduler.FieldValueType.[String]))
        Me.SS1.Resources.DataSource = Me.BSResources
        Me.SS1.Resources.Mappings.Caption = "MCPropertyName"
        Me.SS1.Resources.Mappings.Id = "ID"
        '
        'BSAllBookings
        '
        Me.BSAllBookings.Filter = ""
        '
        'BSResources
        '
        '
        'ToolTipController1
        '
        Me.ToolTipController1.AllowHtmlText = True
        Me.ToolTipController1.AutoPopDelay = 30000
        Me.ToolTipController1.CloseOnClick = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToolTipController1.Rounded = True
        Me.ToolTipController1.ShowBeak = True
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnViewProperty)
        Me.PanelControl1.Controls.Add(Me.btnShowDateNavigator)
        Me.PanelControl1.Controls.Add(Me.btnCut)
        Me.PanelControl1.Controls.Add(Me.btnShowUnallocatedAOAProperties)
        Me.PanelControl1.Controls.Add(Me.lblAOAInfo)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 813)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1226, 25)
        Me.PanelControl1.TabIndex = 3
        '
        'btnViewProperty
        '
        Me.btnViewProperty.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnViewProperty.Image = My.Resources.Resources.navLiveViewWebSite16
        Me.btnViewProperty.Location = New System.Drawing.Point(1004, 0)
        Me.btnViewProperty.Name = "btnViewProperty"
        Me.btnViewProperty.Size = New System.Drawing.Size(108, 25)
        Me.btnViewProperty.TabIndex = 11
        Me.btnViewProperty.Text = "View property"
        '
        'btnShowDateNavigator
        '
        Me.btnShowDateNavigator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowDateNavigator.Image = CType(resources.GetObject("btnShowDateNavigator.Image"), System.Drawing.Image)
        Me.btnShowDateNavigator.Location = New System.Drawing.Point(1112, 0)
        Me.btnShowDateNavigator.Name = "btnShowDateNavigator"
        Me.btnShowDateNavigator.Size = New System.Drawing.Size(114, 25)
        Me.btnShowDateNavigator.TabIndex = 10
        Me.btnShowDateNavigator.Text = "Show Navigator"
        Me.btnShowDateNavigator.Visible = False
        '
        'btnCut
        '
        Me.btnCut.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCut.Enabled = False
        Me.btnCut.Image = CType(resources.GetObject("btnCut.Image"), System.Drawing.Image)
        Me.btnCut.Location = New System.Drawing.Point(114, 0)
        Me.btnCut.Name = "btnCut"
        Me.btnCut.Size = New System.Drawing.Size(117, 25)
        Me.btnCut.TabIndex = 9
        Me.btnCut.Text = "Cut Reservation"
        '
        'btnShowUnallocatedAOAProperties
        '
        Me.btnShowUnallocatedAOAProperties.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnShowUnallocatedAOAProperties.Image = CType(resources.GetObject("btnShowUnallocatedAOAProperties.Image"), System.Drawing.Image)
        Me.btnShowUnallocatedAOAProperties.Location = New System.Drawing.Point(0, 0)
        Me.btnShowUnallocatedAOAProperties.Name = "btnShowUnallocatedAOAProperties"
        Me.btnShowUnallocatedAOAProperties.Size = New System.Drawing.Size(114, 25)
        Me.btnShowUnallocatedAOAProperties.TabIndex = 8
        Me.btnShowUnallocatedAOAProperties.Text = "Show AOA List"
        '
        'lblAOAInfo
        '
        Me.lblAOAInfo.Location = New System.Drawing.Point(251, 6)
        Me.lblAOAInfo.Name = "lblAOAInfo"
        Me.lblAOAInfo.Size = New System.Drawing.Size(26, 13)
        Me.lblAOAInfo.TabIndex = 7
        Me.lblAOAInfo.Text = "AOA:"
        Me.lblAOAInfo.Visible = False
        '
        'tabColorSettings
        '
        Me.tabColorSettings.Controls.Add(Me.LabelControl5)
        Me.tabColorSettings.Controls.Add(Me.btnResetPopupWindowPositions)
        Me.tabColorSettings.Controls.Add(Me.pnlMCSchedule)
        Me.tabColorSettings.Controls.Add(Me.radColorScheme)
        Me.tabColorSettings.Controls.Add(Me.btnFilter)
        Me.tabColorSettings.Controls.Add(Me.LabelControl3)
        Me.tabColorSettings.Controls.Add(Me.pnlColors)
        Me.tabColorSettings.Controls.Add(Me.ckShowDays)
        Me.tabColorSettings.Controls.Add(Me.btnContrast)
        Me.tabColorSettings.Controls.Add(Me.TrackerRescourcesPerPage)
        Me.tabColorSettings.Controls.Add(Me.lblPropertiesPerPage)
        Me.tabColorSettings.Controls.Add(Me.ckHighlightSelectedDays)
        Me.tabColorSettings.Image = CType(resources.GetObject("tabColorSettings.Image"), System.Drawing.Image)
        Me.tabColorSettings.Name = "tabColorSettings"
        Me.tabColorSettings.Size = New System.Drawing.Size(1226, 838)
        Me.tabColorSettings.Text = "Color / View Settings"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(400, 253)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(167, 13)
        Me.LabelControl5.TabIndex = 27
        Me.LabelControl5.Text = "Click to reset popup window layout"
        '
        'btnResetPopupWindowPositions
        '
        Me.btnResetPopupWindowPositions.Image = CType(resources.GetObject("btnResetPopupWindowPositions.Image"), System.Drawing.Image)
        Me.btnResetPopupWindowPositions.Location = New System.Drawing.Point(583, 248)
        Me.btnResetPopupWindowPositions.Name = "btnResetPopupWindowPositions"
        Me.btnResetPopupWindowPositions.Size = New System.Drawing.Size(67, 24)
        Me.btnResetPopupWindowPositions.TabIndex = 26
        Me.btnResetPopupWindowPositions.Text = "Reset"
        '
        'pnlMCSchedule
        '
        Me.pnlMCSchedule.Controls.Add(Me.LabelControl4)
        Me.pnlMCSchedule.Controls.Add(Me.btnRefreshMCView)
        Me.pnlMCSchedule.Controls.Add(Me.gleMCs)
        Me.pnlMCSchedule.Location = New System.Drawing.Point(353, 197)
        Me.pnlMCSchedule.Name = "pnlMCSchedule"
        Me.pnlMCSchedule.Size = New System.Drawing.Size(306, 28)
        Me.pnlMCSchedule.TabIndex = 25
        Me.pnlMCSchedule.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(5, 5)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl4.TabIndex = 5
        Me.LabelControl4.Text = "MC Schedule"
        '
        'btnRefreshMCView
        '
        Me.btnRefreshMCView.Image = CType(resources.GetObject("btnRefreshMCView.Image"), System.Drawing.Image)
        Me.btnRefreshMCView.Location = New System.Drawing.Point(230, 3)
        Me.btnRefreshMCView.Name = "btnRefreshMCView"
        Me.btnRefreshMCView.Size = New System.Drawing.Size(68, 20)
        Me.btnRefreshMCView.TabIndex = 6
        Me.btnRefreshMCView.Text = "Refresh"
        '
        'gleMCs
        '
        Me.gleMCs.EditValue = 0
        Me.gleMCs.Location = New System.Drawing.Point(72, 3)
        Me.gleMCs.Name = "gleMCs"
        Me.gleMCs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleMCs.Properties.DataSource = Me.bsMCs
        Me.gleMCs.Properties.DisplayMember = "MCName"
        Me.gleMCs.Properties.PopupFormSize = New System.Drawing.Size(0, 20)
        Me.gleMCs.Properties.PopupSizeable = False
        Me.gleMCs.Properties.ValueMember = "MCUserID"
        Me.gleMCs.Properties.View = Me.GridLookUpEdit1View
        Me.gleMCs.Size = New System.Drawing.Size(152, 20)
        Me.gleMCs.TabIndex = 4
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMCName})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.OptionsView.ShowIndicator = False
        '
        'colMCName
        '
        Me.colMCName.Caption = "GridColumn1"
        Me.colMCName.FieldName = "MCName"
        Me.colMCName.Name = "colMCName"
        Me.colMCName.Visible = True
        Me.colMCName.VisibleIndex = 0
        '
        'radColorScheme
        '
        Me.radColorScheme.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "BookingScheduleColorScheme", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.radColorScheme.EditValue = 0
        Me.radColorScheme.Location = New System.Drawing.Point(22, 38)
        Me.radColorScheme.Name = "radColorScheme"
        Me.radColorScheme.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Use default colors"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Use the following colors for owner / MC bookings"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Use colors based on booking category (as defined in the General Settings menu)")})
        Me.radColorScheme.Size = New System.Drawing.Size(637, 72)
        Me.radColorScheme.TabIndex = 13
        '
        'btnFilter
        '
        Me.btnFilter.Image = CType(resources.GetObject("btnFilter.Image"), System.Drawing.Image)
        Me.btnFilter.Location = New System.Drawing.Point(288, 303)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(83, 24)
        Me.btnFilter.TabIndex = 24
        Me.btnFilter.Text = "Refresh"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Location = New System.Drawing.Point(22, 14)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(286, 13)
        Me.LabelControl3.TabIndex = 11
        Me.LabelControl3.Text = "Select a color scheme for booking schedule display"
        '
        'pnlColors
        '
        Me.pnlColors.Controls.Add(Me.LabelControl1)
        Me.pnlColors.Controls.Add(Me.LabelControl2)
        Me.pnlColors.Controls.Add(Me.colMCBookings)
        Me.pnlColors.Controls.Add(Me.colOwnerBookings)
        Me.pnlColors.Enabled = False
        Me.pnlColors.Location = New System.Drawing.Point(22, 116)
        Me.pnlColors.Name = "pnlColors"
        Me.pnlColors.Size = New System.Drawing.Size(637, 56)
        Me.pnlColors.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(9, 7)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Owner Bookings"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(218, 7)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(155, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Management Company Bookings"
        '
        'colMCBookings
        '
        Me.colMCBookings.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "BookingScheduleMCBookingColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.colMCBookings.EditValue = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.colMCBookings.Location = New System.Drawing.Point(217, 25)
        Me.colMCBookings.Name = "colMCBookings"
        Me.colMCBookings.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.colMCBookings.Properties.ShowSystemColors = False
        Me.colMCBookings.Properties.StoreColorAsInteger = True
        Me.colMCBookings.Size = New System.Drawing.Size(165, 20)
        Me.colMCBookings.TabIndex = 3
        '
        'colOwnerBookings
        '
        Me.colOwnerBookings.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "BookingScheduleOwnerBookingColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.colOwnerBookings.EditValue = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.colOwnerBookings.Location = New System.Drawing.Point(8, 25)
        Me.colOwnerBookings.Name = "colOwnerBookings"
        Me.colOwnerBookings.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.colOwnerBookings.Properties.ShowSystemColors = False
        Me.colOwnerBookings.Properties.StoreColorAsInteger = True
        Me.colOwnerBookings.Size = New System.Drawing.Size(165, 20)
        Me.colOwnerBookings.TabIndex = 2
        '
        'ckShowDays
        '
        Me.ckShowDays.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "BookingScheduleShowDays", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckShowDays.Location = New System.Drawing.Point(20, 194)
        Me.ckShowDays.Name = "ckShowDays"
        Me.ckShowDays.Properties.Caption = "Show day of week?"
        Me.ckShowDays.Size = New System.Drawing.Size(132, 19)
        Me.ckShowDays.TabIndex = 6
        '
        'btnContrast
        '
        Me.btnContrast.Image = My.Resources.Resources.navLiveViewMediaPlayer16
        Me.btnContrast.Location = New System.Drawing.Point(22, 248)
        Me.btnContrast.Name = "btnContrast"
        Me.btnContrast.Size = New System.Drawing.Size(83, 24)
        Me.btnContrast.TabIndex = 3
        Me.btnContrast.Text = "Contrast"
        '
        'TrackerRescourcesPerPage
        '
        Me.TrackerRescourcesPerPage.EditValue = 35
        Me.TrackerRescourcesPerPage.Location = New System.Drawing.Point(22, 303)
        Me.TrackerRescourcesPerPage.Name = "TrackerRescourcesPerPage"
        Me.TrackerRescourcesPerPage.Properties.AutoSize = False
        Me.TrackerRescourcesPerPage.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.TrackerRescourcesPerPage.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TrackerRescourcesPerPage.Properties.Maximum = 35
        Me.TrackerRescourcesPerPage.Properties.Minimum = 5
        Me.TrackerRescourcesPerPage.Size = New System.Drawing.Size(230, 33)
        Me.TrackerRescourcesPerPage.TabIndex = 0
        Me.TrackerRescourcesPerPage.Value = 35
        '
        'lblPropertiesPerPage
        '
        Me.lblPropertiesPerPage.Location = New System.Drawing.Point(22, 284)
        Me.lblPropertiesPerPage.Name = "lblPropertiesPerPage"
        Me.lblPropertiesPerPage.Size = New System.Drawing.Size(95, 13)
        Me.lblPropertiesPerPage.TabIndex = 1
        Me.lblPropertiesPerPage.Text = "Properties per Page"
        '
        'ckHighlightSelectedDays
        '
        Me.ckHighlightSelectedDays.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "BookingScheduleHighLightSelectedDays", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckHighlightSelectedDays.Location = New System.Drawing.Point(20, 212)
        Me.ckHighlightSelectedDays.Name = "ckHighlightSelectedDays"
        Me.ckHighlightSelectedDays.Properties.Caption = "Highlight selected days?"
        Me.ckHighlightSelectedDays.Size = New System.Drawing.Size(149, 19)
        Me.ckHighlightSelectedDays.TabIndex = 9
        '
        'tabTools
        '
        Me.tabTools.Controls.Add(Me.btniCal)
        Me.tabTools.Controls.Add(Me.btnReport)
        Me.tabTools.Controls.Add(Me.btnExport)
        Me.tabTools.Image = CType(resources.GetObject("tabTools.Image"), System.Drawing.Image)
        Me.tabTools.Name = "tabTools"
        Me.tabTools.Size = New System.Drawing.Size(1226, 838)
        Me.tabTools.Text = "Tools"
        '
        'btniCal
        '
        Me.btniCal.Appearance.Options.UseTextOptions = True
        Me.btniCal.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btniCal.Image = My.Resources.Resources.navBookings16
        Me.btniCal.Location = New System.Drawing.Point(66, 67)
        Me.btniCal.Name = "btniCal"
        Me.btniCal.Size = New System.Drawing.Size(148, 24)
        Me.btniCal.TabIndex = 11
        Me.btniCal.Text = "iCalendar Export (beta)"
        '
        'btnReport
        '
        Me.btnReport.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnReport.Location = New System.Drawing.Point(66, 110)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(148, 25)
        Me.btnReport.TabIndex = 4
        Me.btnReport.Text = "Print"
        '
        'btnExport
        '
        Me.btnExport.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnExport.Image = CType(resources.GetObject("btnExport.Image"), System.Drawing.Image)
        Me.btnExport.Location = New System.Drawing.Point(66, 28)
        Me.btnExport.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(148, 24)
        Me.btnExport.TabIndex = 12
        Me.btnExport.Text = "Export"
        '
        'DateNavigator1
        '
        Me.DateNavigator1.BoldAppointmentDates = False
        Me.DateNavigator1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateNavigator1.HotDate = Nothing
        Me.DateNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.DateNavigator1.Name = "DateNavigator1"
        Me.DateNavigator1.SchedulerControl = Me.sc1
        Me.DateNavigator1.ShowWeekNumbers = False
        Me.DateNavigator1.Size = New System.Drawing.Size(192, 842)
        Me.DateNavigator1.TabIndex = 0
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.Link1})
        '
        'Link1
        '
        Me.Link1.Landscape = True
        Me.Link1.PrintingSystemBase = Me.PrintingSystem1
        '
        'DockManager1
        '
        Me.DockManager1.DockingOptions.ShowAutoHideButton = False
        Me.DockManager1.Form = Me
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.DockPanelUnallocatedAOABookings, Me.DockPanelDateNavigator})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'DockPanelUnallocatedAOABookings
        '
        Me.DockPanelUnallocatedAOABookings.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanelUnallocatedAOABookings.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.DockPanelUnallocatedAOABookings.DockVertical = DevExpress.Utils.DefaultBoolean.[True]
        Me.DockPanelUnallocatedAOABookings.FloatSize = New System.Drawing.Size(400, 900)
        Me.DockPanelUnallocatedAOABookings.FloatVertical = True
        Me.DockPanelUnallocatedAOABookings.ID = New System.Guid("bceb84e6-0c81-4683-a470-6b6f791c583e")
        Me.DockPanelUnallocatedAOABookings.Image = CType(resources.GetObject("DockPanelUnallocatedAOABookings.Image"), System.Drawing.Image)
        Me.DockPanelUnallocatedAOABookings.Location = New System.Drawing.Point(0, 0)
        Me.DockPanelUnallocatedAOABookings.Name = "DockPanelUnallocatedAOABookings"
        Me.DockPanelUnallocatedAOABookings.Options.AllowDockBottom = False
        Me.DockPanelUnallocatedAOABookings.Options.AllowDockTop = False
        Me.DockPanelUnallocatedAOABookings.Options.ShowAutoHideButton = False
        Me.DockPanelUnallocatedAOABookings.Options.ShowMaximizeButton = False
        Me.DockPanelUnallocatedAOABookings.OriginalSize = New System.Drawing.Size(352, 352)
        Me.DockPanelUnallocatedAOABookings.Size = New System.Drawing.Size(352, 869)
        Me.DockPanelUnallocatedAOABookings.Text = "Unallocated Reservations"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.GridControl1)
        Me.DockPanel1_Container.Controls.Add(Me.PanelControl2)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(4, 23)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(344, 842)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.BSBookings
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridViewBookings
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gleProperty, Me.gleAOACategory})
        Me.GridControl1.Size = New System.Drawing.Size(344, 780)
        Me.GridControl1.TabIndex = 3
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBookings})
        '
        'GridViewBookings
        '
        Me.GridViewBookings.Appearance.RowSeparator.BackColor = System.Drawing.Color.Black
        Me.GridViewBookings.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewBookings.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.GridViewBookings.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.colBookingCategory, Me.colID, Me.colCode})
        Me.GridViewBookings.GridControl = Me.GridControl1
        Me.GridViewBookings.Name = "GridViewBookings"
        Me.GridViewBookings.OptionsBehavior.Editable = False
        Me.GridViewBookings.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewBookings.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewBookings.OptionsView.ShowAutoFilterRow = True
        Me.GridViewBookings.OptionsView.ShowGroupPanel = False
        Me.GridViewBookings.RowSeparatorHeight = 2
        Me.GridViewBookings.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Columns.Add(Me.GridColumn2)
        Me.GridBand1.Columns.Add(Me.GridColumn3)
        Me.GridBand1.Columns.Add(Me.colID)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn1)
        Me.GridBand1.Columns.Add(Me.GridColumn5)
        Me.GridBand1.Columns.Add(Me.colCode)
        Me.GridBand1.Columns.Add(Me.GridColumn4)
        Me.GridBand1.Columns.Add(Me.colBookingCategory)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.OptionsBand.ShowCaption = False
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 368
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Arrive"
        Me.GridColumn2.FieldName = "DateFrom"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.Width = 143
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Depart"
        Me.GridColumn3.FieldName = "DateTo"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.Width = 146
        '
        'colID
        '
        Me.colID.AppearanceCell.Options.UseTextOptions = True
        Me.colID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowEdit = False
        Me.colID.OptionsColumn.AllowFocus = False
        Me.colID.Visible = True
        Me.colID.Width = 79
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.Caption = "Guest"
        Me.BandedGridColumn1.FieldName = "Name"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn1.OptionsColumn.AllowFocus = False
        Me.BandedGridColumn1.RowIndex = 1
        Me.BandedGridColumn1.Visible = True
        Me.BandedGridColumn1.Width = 143
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Property"
        Me.GridColumn5.ColumnEdit = Me.gleProperty
        Me.GridColumn5.FieldName = "VillaID"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        Me.GridColumn5.RowIndex = 1
        Me.GridColumn5.Visible = True
        Me.GridColumn5.Width = 225
        '
        'gleProperty
        '
        Me.gleProperty.AutoHeight = False
        Me.gleProperty.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleProperty.DisplayMember = "MCPropertyName"
        Me.gleProperty.Name = "gleProperty"
        Me.gleProperty.ValueMember = "ID"
        Me.gleProperty.View = Me.GridView1
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn8, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Property"
        Me.GridColumn8.FieldName = "MCPropertyName"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        '
        'colCode
        '
        Me.colCode.Caption = "Category"
        Me.colCode.FieldName = "Code"
        Me.colCode.Name = "colCode"
        Me.colCode.OptionsColumn.AllowEdit = False
        Me.colCode.OptionsColumn.AllowFocus = False
        Me.colCode.RowIndex = 2
        Me.colCode.Visible = True
        Me.colCode.Width = 143
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "AOA Cat"
        Me.GridColumn4.ColumnEdit = Me.gleAOACategory
        Me.GridColumn4.FieldName = "AOACategory"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowFocus = False
        Me.GridColumn4.RowIndex = 2
        Me.GridColumn4.Visible = True
        Me.GridColumn4.Width = 225
        '
        'gleAOACategory
        '
        Me.gleAOACategory.AutoHeight = False
        Me.gleAOACategory.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleAOACategory.DisplayMember = "Description"
        Me.gleAOACategory.Name = "gleAOACategory"
        Me.gleAOACategory.ValueMember = "ID"
        Me.gleAOACategory.View = Me.GridView2
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn7})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowColumnHeaders = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn7, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "AOA Category"
        Me.GridColumn6.FieldName = "Description"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Rank"
        Me.GridColumn7.FieldName = "Rank"
        Me.GridColumn7.Name = "GridColumn7"
        '
        'colBookingCategory
        '
        Me.colBookingCategory.AppearanceCell.Options.UseBackColor = True
        Me.colBookingCategory.AppearanceCell.Options.UseForeColor = True
        Me.colBookingCategory.Caption = "Category"
        Me.colBookingCategory.FieldName = "BookingCategory"
        Me.colBookingCategory.Name = "colBookingCategory"
        Me.colBookingCategory.OptionsColumn.AllowEdit = False
        Me.colBookingCategory.OptionsColumn.AllowFocus = False
        Me.colBookingCategory.OptionsColumn.ShowInCustomizationForm = False
        Me.colBookingCategory.RowIndex = 2
        Me.colBookingCategory.Width = 80
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnScrollScheduleToFocussedDate)
        Me.PanelControl2.Controls.Add(Me.btnPaste)
        Me.PanelControl2.Controls.Add(Me.ckShowOnlyAvailableInScheduler)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 780)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(344, 62)
        Me.PanelControl2.TabIndex = 2
        '
        'btnScrollScheduleToFocussedDate
        '
        Me.btnScrollScheduleToFocussedDate.Image = CType(resources.GetObject("btnScrollScheduleToFocussedDate.Image"), System.Drawing.Image)
        Me.btnScrollScheduleToFocussedDate.Location = New System.Drawing.Point(7, 33)
        Me.btnScrollScheduleToFocussedDate.Name = "btnScrollScheduleToFocussedDate"
        Me.btnScrollScheduleToFocussedDate.Size = New System.Drawing.Size(69, 21)
        Me.btnScrollScheduleToFocussedDate.TabIndex = 3
        Me.btnScrollScheduleToFocussedDate.Text = "Scroll"
        '
        'btnPaste
        '
        Me.btnPaste.Image = CType(resources.GetObject("btnPaste.Image"), System.Drawing.Image)
        Me.btnPaste.Location = New System.Drawing.Point(211, 33)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(69, 21)
        Me.btnPaste.TabIndex = 2
        Me.btnPaste.Text = "Paste"
        '
        'ckShowOnlyAvailableInScheduler
        '
        Me.ckShowOnlyAvailableInScheduler.Location = New System.Drawing.Point(5, 8)
        Me.ckShowOnlyAvailableInScheduler.Name = "ckShowOnlyAvailableInScheduler"
        Me.ckShowOnlyAvailableInScheduler.Properties.Caption = "Show only available properties on scheduler"
        Me.ckShowOnlyAvailableInScheduler.Size = New System.Drawing.Size(194, 19)
        Me.ckShowOnlyAvailableInScheduler.TabIndex = 1
        '
        'DockPanelDateNavigator
        '
        Me.DockPanelDateNavigator.Controls.Add(Me.ControlContainer1)
        Me.DockPanelDateNavigator.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.DockPanelDateNavigator.DockVertical = DevExpress.Utils.DefaultBoolean.[True]
        Me.DockPanelDateNavigator.FloatSize = New System.Drawing.Size(320, 495)
        Me.DockPanelDateNavigator.FloatVertical = True
        Me.DockPanelDateNavigator.ID = New System.Guid("ebddd24c-208d-48ec-ba3a-a77c4c01e57a")
        Me.DockPanelDateNavigator.Image = CType(resources.GetObject("DockPanelDateNavigator.Image"), System.Drawing.Image)
        Me.DockPanelDateNavigator.Location = New System.Drawing.Point(1584, 0)
        Me.DockPanelDateNavigator.Name = "DockPanelDateNavigator"
        Me.DockPanelDateNavigator.Options.ShowCloseButton = False
        Me.DockPanelDateNavigator.OriginalSize = New System.Drawing.Size(200, 200)
        Me.DockPanelDateNavigator.Size = New System.Drawing.Size(200, 869)
        Me.DockPanelDateNavigator.Text = "Date Navigator"
        '
        'ControlContainer1
        '
        Me.ControlContainer1.Controls.Add(Me.DateNavigator1)
        Me.ControlContainer1.Location = New System.Drawing.Point(4, 23)
        Me.ControlContainer1.Name = "ControlContainer1"
        Me.ControlContainer1.Size = New System.Drawing.Size(192, 842)
        Me.ControlContainer1.TabIndex = 0
        '
        'PanelBookingsSchedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabBookings)
        Me.Controls.Add(Me.DockPanelDateNavigator)
        Me.Controls.Add(Me.DockPanelUnallocatedAOABookings)
        Me.Name = "PanelBookingsSchedule"
        Me.Size = New System.Drawing.Size(1784, 869)
        CType(Me.tabBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBookings.ResumeLayout(False)
        Me.tabAllProperties.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.ResourcesTree1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleAOACategoryResourceHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sc1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSAllBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSResources, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.tabColorSettings.ResumeLayout(False)
        Me.tabColorSettings.PerformLayout()
        CType(Me.pnlMCSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMCSchedule.ResumeLayout(False)
        Me.pnlMCSchedule.PerformLayout()
        CType(Me.gleMCs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsMCs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radColorScheme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlColors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlColors.ResumeLayout(False)
        Me.pnlColors.PerformLayout()
        CType(Me.colMCBookings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.colOwnerBookings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackerRescourcesPerPage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackerRescourcesPerPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckHighlightSelectedDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTools.ResumeLayout(False)
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSBookingCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanelUnallocatedAOABookings.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleProperty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleAOACategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.ckShowOnlyAvailableInScheduler.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanelDateNavigator.ResumeLayout(False)
        Me.ControlContainer1.ResumeLayout(False)
        CType(Me.BSProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
