Partial Class panelDashBoard
    Inherits System.Windows.Forms.UserControl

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
        Dim StyleFormatCondition5 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition6 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panelDashBoard))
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
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement24 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement25 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame1 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement26 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame2 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement27 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement4 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement5 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement6 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement7 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement8 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement9 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.BackToBack = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CleanType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colB2B = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridCreditCards = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCreditCards = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colArrivalDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colMCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGuestName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPropertyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOwnerName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridOverdrawnAccounts = New DevExpress.XtraGrid.GridControl()
        Me.GridViewOverdrawnAccounts = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GridViewOverdrawnOwnerAccountsByOwner = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlTools = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDaysAhead = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ckGroupOAByOwner = New DevExpress.XtraEditors.CheckEdit()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.GridCleansToday = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCleansToday = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFileAs = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCleanerID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCleanID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCleanDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCleanComments = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.colPropertyUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CleanTypeDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridDepartingGuests = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDepartingGuests = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridArrivingGuests = New DevExpress.XtraGrid.GridControl()
        Me.GridViewArrivingGuests = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridWorksOrders = New DevExpress.XtraGrid.GridControl()
        Me.GridViewWorksOrders = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.printDepartingGuests = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.printArrivingGuests = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.printerDepartingGuests = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PB1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.tbTiles = New DevExpress.XtraTab.XtraTabControl()
        Me.tbDashboard = New DevExpress.XtraTab.XtraTabPage()
        Me.tabDashboard = New DevExpress.XtraTab.XtraTabControl()
        Me.tbMap = New DevExpress.XtraTab.XtraTabPage()
        Me.PropertyMap1 = New PelveNex.PanelPropertyMap()
        Me.tbOverdrawnOwnerAccounts = New DevExpress.XtraTab.XtraTabPage()
        Me.tbOverdueWorkOrders = New DevExpress.XtraTab.XtraTabPage()
        Me.tbUpcomingCleans = New DevExpress.XtraTab.XtraTabPage()
        Me.tbArrivals = New DevExpress.XtraTab.XtraTabPage()
        Me.tbDepartures = New DevExpress.XtraTab.XtraTabPage()
        Me.tbCardPayments = New DevExpress.XtraTab.XtraTabPage()
        Me.tbTimeline = New DevExpress.XtraTab.XtraTabPage()
        Me.sc1 = New DevExpress.XtraScheduler.SchedulerControl()
        Me.SS1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.BSAllBookings = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSResources = New System.Windows.Forms.BindingSource(Me.components)
        Me.WebDashbord = New System.Windows.Forms.WebBrowser()
        Me.tbVoicemail = New DevExpress.XtraTab.XtraTabPage()
        Me.Voicemail1 = New PelveNex.Voicemail()
        Me.tbMarketPlace = New DevExpress.XtraTab.XtraTabPage()
        Me.wbMarketPlace = New System.Windows.Forms.WebBrowser()
        Me.tbScheduleTraining = New DevExpress.XtraTab.XtraTabPage()
        Me.wbTraining = New System.Windows.Forms.WebBrowser()
        Me.tabTiles = New DevExpress.XtraTab.XtraTabPage()
        Me.TileControl1 = New DevExpress.XtraEditors.TileControl()
        Me.TileGroup2 = New DevExpress.XtraEditors.TileGroup()
        Me.TileItem2 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem3 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem()
        Me.TileGroup3 = New DevExpress.XtraEditors.TileGroup()
        Me.TileItem4 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem5 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem6 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem7 = New DevExpress.XtraEditors.TileItem()
        CType(Me.GridCreditCards, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCreditCards, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridOverdrawnAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOverdrawnAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOverdrawnOwnerAccountsByOwner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTools, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTools.SuspendLayout()
        CType(Me.cmbDaysAhead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckGroupOAByOwner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCleansToday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCleansToday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDepartingGuests, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDepartingGuests, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit4.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridArrivingGuests, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewArrivingGuests, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridWorksOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewWorksOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbTiles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbTiles.SuspendLayout()
        Me.tbDashboard.SuspendLayout()
        CType(Me.tabDashboard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDashboard.SuspendLayout()
        Me.tbMap.SuspendLayout()
        Me.tbOverdrawnOwnerAccounts.SuspendLayout()
        Me.tbOverdueWorkOrders.SuspendLayout()
        Me.tbUpcomingCleans.SuspendLayout()
        Me.tbArrivals.SuspendLayout()
        Me.tbDepartures.SuspendLayout()
        Me.tbCardPayments.SuspendLayout()
        Me.tbTimeline.SuspendLayout()
        CType(Me.sc1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSAllBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSResources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbVoicemail.SuspendLayout()
        Me.tbMarketPlace.SuspendLayout()
        Me.tbScheduleTraining.SuspendLayout()
        Me.tabTiles.SuspendLayout()
        Me.SuspendLayout()
        '
        'BackToBack
        '
        Me.BackToBack.Caption = "GridColumn1"
        Me.BackToBack.FieldName = "BackToBack"
        Me.BackToBack.Name = "BackToBack"
        Me.BackToBack.OptionsColumn.ShowInCustomizationForm = False
        '
        'CleanType
        '
        Me.CleanType.Caption = "CleanTypeID"
        Me.CleanType.FieldName = "CleanType"
        Me.CleanType.Name = "CleanType"
        Me.CleanType.OptionsColumn.ShowInCustomizationForm = False
        '
        'colB2B
        '
        Me.colB2B.Caption = "GridColumn1"
        Me.colB2B.FieldName = "BackToBack"
        Me.colB2B.Name = "colB2B"
        Me.colB2B.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridCreditCards
        '
        Me.GridCreditCards.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCreditCards.Location = New System.Drawing.Point(0, 0)
        Me.GridCreditCards.MainView = Me.GridViewCreditCards
        Me.GridCreditCards.Name = "GridCreditCards"
        Me.GridCreditCards.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1})
        Me.GridCreditCards.Size = New System.Drawing.Size(763, 628)
        Me.GridCreditCards.TabIndex = 0
        Me.GridCreditCards.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCreditCards})
        '
        'GridViewCreditCards
        '
        Me.GridViewCreditCards.Appearance.FocusedRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewCreditCards.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewCreditCards.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewCreditCards.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewCreditCards.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewCreditCards.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewCreditCards.Appearance.FocusedRow.Options.UseFont = True
        Me.GridViewCreditCards.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewCreditCards.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewCreditCards.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewCreditCards.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewCreditCards.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewCreditCards.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewCreditCards.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewCreditCards.Appearance.SelectedRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewCreditCards.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewCreditCards.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewCreditCards.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewCreditCards.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewCreditCards.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewCreditCards.Appearance.SelectedRow.Options.UseFont = True
        Me.GridViewCreditCards.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewCreditCards.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colArrivalDate, Me.colMCPropertyName, Me.colGuestName, Me.colPropertyID, Me.colOwnerName, Me.colStatus, Me.colPaymentType})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition1.Expression = "[Status]=0 or [Status]=2"
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Green
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition2.Expression = "[Status]=1 or [Status]=3 or [Status]=5"
        StyleFormatCondition3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        StyleFormatCondition3.Appearance.Options.UseFont = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition3.Expression = "[PaymentType]=1"
        Me.GridViewCreditCards.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3})
        Me.GridViewCreditCards.GridControl = Me.GridCreditCards
        Me.GridViewCreditCards.Name = "GridViewCreditCards"
        Me.GridViewCreditCards.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewCreditCards.OptionsBehavior.Editable = False
        Me.GridViewCreditCards.OptionsCustomization.AllowFilter = False
        Me.GridViewCreditCards.OptionsCustomization.AllowGroup = False
        Me.GridViewCreditCards.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewCreditCards.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewCreditCards.OptionsView.ShowGroupPanel = False
        Me.GridViewCreditCards.OptionsView.ShowIndicator = False
        Me.GridViewCreditCards.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowEdit = False
        Me.colID.OptionsColumn.AllowFocus = False
        Me.colID.OptionsColumn.ShowInCustomizationForm = False
        '
        'colArrivalDate
        '
        Me.colArrivalDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colArrivalDate.FieldName = "ArrivalDate"
        Me.colArrivalDate.Name = "colArrivalDate"
        Me.colArrivalDate.OptionsColumn.AllowEdit = False
        Me.colArrivalDate.OptionsColumn.AllowFocus = False
        Me.colArrivalDate.OptionsColumn.ShowInCustomizationForm = False
        Me.colArrivalDate.Visible = True
        Me.colArrivalDate.VisibleIndex = 1
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.Caption = "Property"
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.OptionsColumn.AllowEdit = False
        Me.colMCPropertyName.OptionsColumn.AllowFocus = False
        Me.colMCPropertyName.OptionsColumn.ShowInCustomizationForm = False
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.VisibleIndex = 0
        '
        'colGuestName
        '
        Me.colGuestName.FieldName = "GuestName"
        Me.colGuestName.Name = "colGuestName"
        Me.colGuestName.OptionsColumn.AllowEdit = False
        Me.colGuestName.OptionsColumn.AllowFocus = False
        Me.colGuestName.OptionsColumn.ShowInCustomizationForm = False
        Me.colGuestName.Visible = True
        Me.colGuestName.VisibleIndex = 2
        '
        'colPropertyID
        '
        Me.colPropertyID.FieldName = "PropertyID"
        Me.colPropertyID.Name = "colPropertyID"
        Me.colPropertyID.OptionsColumn.AllowEdit = False
        Me.colPropertyID.OptionsColumn.AllowFocus = False
        Me.colPropertyID.OptionsColumn.ShowInCustomizationForm = False
        '
        'colOwnerName
        '
        Me.colOwnerName.FieldName = "OwnerName"
        Me.colOwnerName.Name = "colOwnerName"
        Me.colOwnerName.OptionsColumn.AllowEdit = False
        Me.colOwnerName.OptionsColumn.AllowFocus = False
        Me.colOwnerName.OptionsColumn.ShowInCustomizationForm = False
        '
        'colStatus
        '
        Me.colStatus.Caption = "Status"
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.OptionsColumn.AllowEdit = False
        Me.colStatus.OptionsColumn.AllowFocus = False
        Me.colStatus.OptionsColumn.ShowInCustomizationForm = False
        '
        'colPaymentType
        '
        Me.colPaymentType.Caption = "Payment Type"
        Me.colPaymentType.FieldName = "PaymentType"
        Me.colPaymentType.Name = "colPaymentType"
        Me.colPaymentType.OptionsColumn.AllowEdit = False
        Me.colPaymentType.OptionsColumn.AllowFocus = False
        Me.colPaymentType.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridOverdrawnAccounts
        '
        Me.GridOverdrawnAccounts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOverdrawnAccounts.Location = New System.Drawing.Point(0, 0)
        Me.GridOverdrawnAccounts.MainView = Me.GridViewOverdrawnAccounts
        Me.GridOverdrawnAccounts.MenuManager = Me.BarManager1
        Me.GridOverdrawnAccounts.Name = "GridOverdrawnAccounts"
        Me.GridOverdrawnAccounts.Size = New System.Drawing.Size(763, 628)
        Me.GridOverdrawnAccounts.TabIndex = 9
        Me.GridOverdrawnAccounts.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOverdrawnAccounts, Me.GridViewOverdrawnOwnerAccountsByOwner})
        '
        'GridViewOverdrawnAccounts
        '
        Me.GridViewOverdrawnAccounts.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn32, Me.GridColumn33})
        Me.GridViewOverdrawnAccounts.GridControl = Me.GridOverdrawnAccounts
        Me.GridViewOverdrawnAccounts.Name = "GridViewOverdrawnAccounts"
        Me.GridViewOverdrawnAccounts.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewOverdrawnAccounts.OptionsBehavior.Editable = False
        Me.GridViewOverdrawnAccounts.OptionsCustomization.AllowFilter = False
        Me.GridViewOverdrawnAccounts.OptionsCustomization.AllowGroup = False
        Me.GridViewOverdrawnAccounts.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewOverdrawnAccounts.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewOverdrawnAccounts.OptionsView.ShowGroupPanel = False
        Me.GridViewOverdrawnAccounts.OptionsView.ShowIndicator = False
        Me.GridViewOverdrawnAccounts.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn33, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Property"
        Me.GridColumn32.FieldName = "MCPropertyName"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 0
        '
        'GridColumn33
        '
        Me.GridColumn33.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn33.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.GridColumn33.AppearanceCell.Options.UseFont = True
        Me.GridColumn33.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn33.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn33.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn33.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn33.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn33.Caption = "Balance"
        Me.GridColumn33.DisplayFormat.FormatString = "0.00"
        Me.GridColumn33.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn33.FieldName = "TodaysBalance"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 1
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1277, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 814)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1277, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 814)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1277, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 814)
        '
        'GridViewOverdrawnOwnerAccountsByOwner
        '
        Me.GridViewOverdrawnOwnerAccountsByOwner.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn35, Me.GridColumn36})
        Me.GridViewOverdrawnOwnerAccountsByOwner.GridControl = Me.GridOverdrawnAccounts
        Me.GridViewOverdrawnOwnerAccountsByOwner.GroupFormat = "Balance = {1}"
        Me.GridViewOverdrawnOwnerAccountsByOwner.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TodaysBalance", Nothing, "")})
        Me.GridViewOverdrawnOwnerAccountsByOwner.Name = "GridViewOverdrawnOwnerAccountsByOwner"
        Me.GridViewOverdrawnOwnerAccountsByOwner.OptionsBehavior.Editable = False
        Me.GridViewOverdrawnOwnerAccountsByOwner.OptionsCustomization.AllowFilter = False
        Me.GridViewOverdrawnOwnerAccountsByOwner.OptionsCustomization.AllowGroup = False
        Me.GridViewOverdrawnOwnerAccountsByOwner.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewOverdrawnOwnerAccountsByOwner.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewOverdrawnOwnerAccountsByOwner.OptionsView.ShowGroupPanel = False
        Me.GridViewOverdrawnOwnerAccountsByOwner.OptionsView.ShowIndicator = False
        Me.GridViewOverdrawnOwnerAccountsByOwner.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn35, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumn35
        '
        Me.GridColumn35.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn35.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.GridColumn35.AppearanceCell.Options.UseFont = True
        Me.GridColumn35.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn35.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn35.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn35.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn35.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn35.Caption = "Balance"
        Me.GridColumn35.DisplayFormat.FormatString = "0.00"
        Me.GridColumn35.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn35.FieldName = "TodaysBalance"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 1
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Owner"
        Me.GridColumn36.FieldName = "OwnerName"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 0
        '
        'pnlTools
        '
        Me.pnlTools.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTools.Controls.Add(Me.LabelControl1)
        Me.pnlTools.Controls.Add(Me.cmbDaysAhead)
        Me.pnlTools.Controls.Add(Me.ckGroupOAByOwner)
        Me.pnlTools.Controls.Add(Me.btnPrint)
        Me.pnlTools.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlTools.Location = New System.Drawing.Point(0, 661)
        Me.pnlTools.Name = "pnlTools"
        Me.pnlTools.Size = New System.Drawing.Size(1090, 33)
        Me.pnlTools.TabIndex = 6
        Me.pnlTools.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 9)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Days ahead"
        '
        'cmbDaysAhead
        '
        Me.cmbDaysAhead.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "DashBoardDaysAhead", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbDaysAhead.EditValue = 3
        Me.cmbDaysAhead.Location = New System.Drawing.Point(69, 6)
        Me.cmbDaysAhead.Name = "cmbDaysAhead"
        Me.cmbDaysAhead.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDaysAhead.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cmbDaysAhead.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDaysAhead.Size = New System.Drawing.Size(47, 20)
        Me.cmbDaysAhead.TabIndex = 1
        '
        'ckGroupOAByOwner
        '
        Me.ckGroupOAByOwner.Location = New System.Drawing.Point(145, 7)
        Me.ckGroupOAByOwner.MenuManager = Me.BarManager1
        Me.ckGroupOAByOwner.Name = "ckGroupOAByOwner"
        Me.ckGroupOAByOwner.Properties.Caption = "Group Owner Account by Owner"
        Me.ckGroupOAByOwner.Size = New System.Drawing.Size(203, 19)
        Me.ckGroupOAByOwner.TabIndex = 5
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(1028, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(62, 33)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "Print"
        '
        'GridCleansToday
        '
        Me.GridCleansToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCleansToday.Location = New System.Drawing.Point(0, 0)
        Me.GridCleansToday.MainView = Me.GridViewCleansToday
        Me.GridCleansToday.Name = "GridCleansToday"
        Me.GridCleansToday.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoExEdit1})
        Me.GridCleansToday.Size = New System.Drawing.Size(763, 628)
        Me.GridCleansToday.TabIndex = 0
        Me.GridCleansToday.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCleansToday})
        '
        'GridViewCleansToday
        '
        Me.GridViewCleansToday.Appearance.FocusedRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewCleansToday.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewCleansToday.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewCleansToday.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewCleansToday.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewCleansToday.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewCleansToday.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewCleansToday.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewCleansToday.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewCleansToday.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewCleansToday.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewCleansToday.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewCleansToday.Appearance.SelectedRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewCleansToday.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewCleansToday.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewCleansToday.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewCleansToday.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewCleansToday.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewCleansToday.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.colFileAs, Me.colCleanerID, Me.colCleanID, Me.GridColumn17, Me.GridColumn18, Me.colCleanDate, Me.colCleanComments, Me.colPropertyUserID, Me.BackToBack, Me.CleanTypeDesc, Me.CleanType})
        StyleFormatCondition4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition4.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition4.Appearance.Options.UseFont = True
        StyleFormatCondition4.Appearance.Options.UseForeColor = True
        StyleFormatCondition4.ApplyToRow = True
        StyleFormatCondition4.Column = Me.BackToBack
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition4.Value1 = -1
        StyleFormatCondition5.Appearance.ForeColor = System.Drawing.Color.Green
        StyleFormatCondition5.Appearance.Options.UseForeColor = True
        StyleFormatCondition5.ApplyToRow = True
        StyleFormatCondition5.Column = Me.CleanType
        StyleFormatCondition5.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition5.Value1 = 2
        Me.GridViewCleansToday.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition4, StyleFormatCondition5})
        Me.GridViewCleansToday.GridControl = Me.GridCleansToday
        Me.GridViewCleansToday.Name = "GridViewCleansToday"
        Me.GridViewCleansToday.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewCleansToday.OptionsBehavior.Editable = False
        Me.GridViewCleansToday.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewCleansToday.OptionsCustomization.AllowFilter = False
        Me.GridViewCleansToday.OptionsCustomization.AllowGroup = False
        Me.GridViewCleansToday.OptionsPrint.PrintPreview = True
        Me.GridViewCleansToday.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewCleansToday.OptionsView.AutoCalcPreviewLineCount = True
        Me.GridViewCleansToday.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewCleansToday.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewCleansToday.OptionsView.ShowGroupPanel = False
        Me.GridViewCleansToday.OptionsView.ShowIndicator = False
        Me.GridViewCleansToday.PreviewFieldName = "CleanComments"
        Me.GridViewCleansToday.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCleanDate, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn13
        '
        Me.GridColumn13.FieldName = "BookingID"
        Me.GridColumn13.Name = "GridColumn13"
        '
        'GridColumn14
        '
        Me.GridColumn14.FieldName = "GuestName"
        Me.GridColumn14.Name = "GridColumn14"
        '
        'GridColumn15
        '
        Me.GridColumn15.FieldName = "DateFrom"
        Me.GridColumn15.Name = "GridColumn15"
        '
        'GridColumn16
        '
        Me.GridColumn16.FieldName = "DateTo"
        Me.GridColumn16.Name = "GridColumn16"
        '
        'colFileAs
        '
        Me.colFileAs.Caption = "Cleaner"
        Me.colFileAs.FieldName = "FileAs"
        Me.colFileAs.Name = "colFileAs"
        Me.colFileAs.Visible = True
        Me.colFileAs.VisibleIndex = 1
        '
        'colCleanerID
        '
        Me.colCleanerID.FieldName = "CleanerID"
        Me.colCleanerID.Name = "colCleanerID"
        '
        'colCleanID
        '
        Me.colCleanID.FieldName = "CleanID"
        Me.colCleanID.Name = "colCleanID"
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Property"
        Me.GridColumn17.FieldName = "MCPropertyName"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 2
        '
        'GridColumn18
        '
        Me.GridColumn18.FieldName = "PropertyID"
        Me.GridColumn18.Name = "GridColumn18"
        '
        'colCleanDate
        '
        Me.colCleanDate.FieldName = "CleanDate"
        Me.colCleanDate.Name = "colCleanDate"
        Me.colCleanDate.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.colCleanDate.Visible = True
        Me.colCleanDate.VisibleIndex = 0
        '
        'colCleanComments
        '
        Me.colCleanComments.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.colCleanComments.FieldName = "CleanComments"
        Me.colCleanComments.Name = "colCleanComments"
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'colPropertyUserID
        '
        Me.colPropertyUserID.FieldName = "PropertyUserID"
        Me.colPropertyUserID.Name = "colPropertyUserID"
        '
        'CleanTypeDesc
        '
        Me.CleanTypeDesc.Caption = "Type"
        Me.CleanTypeDesc.CustomizationCaption = "Clean Type"
        Me.CleanTypeDesc.FieldName = "CleanTypeDesc"
        Me.CleanTypeDesc.Name = "CleanTypeDesc"
        Me.CleanTypeDesc.OptionsColumn.AllowEdit = False
        Me.CleanTypeDesc.OptionsColumn.AllowFocus = False
        '
        'GridDepartingGuests
        '
        Me.GridDepartingGuests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDepartingGuests.Location = New System.Drawing.Point(0, 0)
        Me.GridDepartingGuests.MainView = Me.GridViewDepartingGuests
        Me.GridDepartingGuests.Name = "GridDepartingGuests"
        Me.GridDepartingGuests.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit4})
        Me.GridDepartingGuests.Size = New System.Drawing.Size(763, 628)
        Me.GridDepartingGuests.TabIndex = 3
        Me.GridDepartingGuests.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDepartingGuests})
        '
        'GridViewDepartingGuests
        '
        Me.GridViewDepartingGuests.Appearance.FocusedRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewDepartingGuests.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewDepartingGuests.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewDepartingGuests.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewDepartingGuests.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewDepartingGuests.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewDepartingGuests.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewDepartingGuests.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewDepartingGuests.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewDepartingGuests.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewDepartingGuests.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewDepartingGuests.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewDepartingGuests.Appearance.SelectedRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewDepartingGuests.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewDepartingGuests.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewDepartingGuests.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewDepartingGuests.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewDepartingGuests.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewDepartingGuests.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn7, Me.colB2B, Me.GridColumn30, Me.GridColumn29, Me.GridColumn31})
        StyleFormatCondition6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition6.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition6.Appearance.Options.UseFont = True
        StyleFormatCondition6.Appearance.Options.UseForeColor = True
        StyleFormatCondition6.ApplyToRow = True
        StyleFormatCondition6.Column = Me.colB2B
        StyleFormatCondition6.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition6.Value1 = -1
        Me.GridViewDepartingGuests.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition6})
        Me.GridViewDepartingGuests.GridControl = Me.GridDepartingGuests
        Me.GridViewDepartingGuests.Name = "GridViewDepartingGuests"
        Me.GridViewDepartingGuests.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewDepartingGuests.OptionsBehavior.Editable = False
        Me.GridViewDepartingGuests.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewDepartingGuests.OptionsCustomization.AllowFilter = False
        Me.GridViewDepartingGuests.OptionsCustomization.AllowGroup = False
        Me.GridViewDepartingGuests.OptionsMenu.EnableColumnMenu = False
        Me.GridViewDepartingGuests.OptionsPrint.PrintPreview = True
        Me.GridViewDepartingGuests.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewDepartingGuests.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewDepartingGuests.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewDepartingGuests.OptionsView.ShowGroupPanel = False
        Me.GridViewDepartingGuests.OptionsView.ShowIndicator = False
        Me.GridViewDepartingGuests.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn6, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridViewDepartingGuests.ViewCaption = "Guest Departures"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Depart"
        Me.GridColumn6.ColumnEdit = Me.RepositoryItemDateEdit4
        Me.GridColumn6.FieldName = "DateTo"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn6.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        Me.GridColumn6.Width = 100
        '
        'RepositoryItemDateEdit4
        '
        Me.RepositoryItemDateEdit4.AutoHeight = False
        Me.RepositoryItemDateEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit4.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit4.Name = "RepositoryItemDateEdit4"
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "PropertyID"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Property"
        Me.GridColumn4.FieldName = "MCPropertyName"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 100
        '
        'GridColumn5
        '
        Me.GridColumn5.FieldName = "BookingID"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Guest"
        Me.GridColumn7.FieldName = "Name"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 2
        Me.GridColumn7.Width = 133
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Color"
        Me.GridColumn30.FieldName = "Color"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Cat"
        Me.GridColumn29.FieldName = "Code"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.FixedWidth = True
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 3
        Me.GridColumn29.Width = 45
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "TextColor"
        Me.GridColumn31.FieldName = "TextColor"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridArrivingGuests
        '
        Me.GridArrivingGuests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridArrivingGuests.Location = New System.Drawing.Point(0, 0)
        Me.GridArrivingGuests.MainView = Me.GridViewArrivingGuests
        Me.GridArrivingGuests.Name = "GridArrivingGuests"
        Me.GridArrivingGuests.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridArrivingGuests.Size = New System.Drawing.Size(763, 628)
        Me.GridArrivingGuests.TabIndex = 4
        Me.GridArrivingGuests.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewArrivingGuests})
        '
        'GridViewArrivingGuests
        '
        Me.GridViewArrivingGuests.Appearance.FocusedRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewArrivingGuests.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewArrivingGuests.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewArrivingGuests.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewArrivingGuests.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewArrivingGuests.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewArrivingGuests.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewArrivingGuests.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewArrivingGuests.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewArrivingGuests.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewArrivingGuests.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewArrivingGuests.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewArrivingGuests.Appearance.SelectedRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewArrivingGuests.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewArrivingGuests.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewArrivingGuests.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewArrivingGuests.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewArrivingGuests.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewArrivingGuests.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8, Me.GridColumn11, Me.GridColumn9, Me.GridColumn10, Me.GridColumn12, Me.GridColumn24, Me.GridColumn25, Me.GridColumn1, Me.GridColumn2, Me.GridColumn28})
        Me.GridViewArrivingGuests.GridControl = Me.GridArrivingGuests
        Me.GridViewArrivingGuests.Name = "GridViewArrivingGuests"
        Me.GridViewArrivingGuests.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewArrivingGuests.OptionsBehavior.Editable = False
        Me.GridViewArrivingGuests.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewArrivingGuests.OptionsCustomization.AllowFilter = False
        Me.GridViewArrivingGuests.OptionsCustomization.AllowGroup = False
        Me.GridViewArrivingGuests.OptionsMenu.EnableColumnMenu = False
        Me.GridViewArrivingGuests.OptionsPrint.PrintPreview = True
        Me.GridViewArrivingGuests.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewArrivingGuests.OptionsView.AutoCalcPreviewLineCount = True
        Me.GridViewArrivingGuests.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewArrivingGuests.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewArrivingGuests.OptionsView.ShowGroupPanel = False
        Me.GridViewArrivingGuests.OptionsView.ShowIndicator = False
        Me.GridViewArrivingGuests.PreviewFieldName = "Comments"
        Me.GridViewArrivingGuests.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn11, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridViewArrivingGuests.ViewCaption = "Guests arriving today"
        '
        'GridColumn8
        '
        Me.GridColumn8.FieldName = "PropertyID"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Arrive"
        Me.GridColumn11.FieldName = "DateFrom"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn11.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Property"
        Me.GridColumn9.FieldName = "MCPropertyName"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 1
        '
        'GridColumn10
        '
        Me.GridColumn10.FieldName = "BookingID"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Guest"
        Me.GridColumn12.FieldName = "Name"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 2
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Requests"
        Me.GridColumn24.FieldName = "BookingRequirements"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 3
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "PH"
        Me.GridColumn25.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn25.FieldName = "PoolHeat"
        Me.GridColumn25.MaxWidth = 30
        Me.GridColumn25.MinWidth = 30
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.ToolTip = "Pool Heat"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 4
        Me.GridColumn25.Width = 30
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Cat"
        Me.GridColumn1.FieldName = "Code"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.FixedWidth = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 5
        Me.GridColumn1.Width = 45
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Color"
        Me.GridColumn2.FieldName = "Color"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "TextColor"
        Me.GridColumn28.FieldName = "TextColor"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridWorksOrders
        '
        Me.GridWorksOrders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridWorksOrders.Location = New System.Drawing.Point(0, 0)
        Me.GridWorksOrders.MainView = Me.GridViewWorksOrders
        Me.GridWorksOrders.Name = "GridWorksOrders"
        Me.GridWorksOrders.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit3})
        Me.GridWorksOrders.Size = New System.Drawing.Size(763, 628)
        Me.GridWorksOrders.TabIndex = 0
        Me.GridWorksOrders.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewWorksOrders})
        '
        'GridViewWorksOrders
        '
        Me.GridViewWorksOrders.Appearance.FocusedRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewWorksOrders.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewWorksOrders.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewWorksOrders.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewWorksOrders.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewWorksOrders.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewWorksOrders.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewWorksOrders.Appearance.HideSelectionRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewWorksOrders.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewWorksOrders.Appearance.HideSelectionRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewWorksOrders.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewWorksOrders.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewWorksOrders.Appearance.SelectedRow.BackColor = System.Drawing.Color.OrangeRed
        Me.GridViewWorksOrders.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.White
        Me.GridViewWorksOrders.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GridViewWorksOrders.Appearance.SelectedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewWorksOrders.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewWorksOrders.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewWorksOrders.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23})
        Me.GridViewWorksOrders.GridControl = Me.GridWorksOrders
        Me.GridViewWorksOrders.Name = "GridViewWorksOrders"
        Me.GridViewWorksOrders.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewWorksOrders.OptionsBehavior.Editable = False
        Me.GridViewWorksOrders.OptionsCustomization.AllowFilter = False
        Me.GridViewWorksOrders.OptionsCustomization.AllowGroup = False
        Me.GridViewWorksOrders.OptionsMenu.EnableColumnMenu = False
        Me.GridViewWorksOrders.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewWorksOrders.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewWorksOrders.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewWorksOrders.OptionsView.ShowGroupPanel = False
        Me.GridViewWorksOrders.OptionsView.ShowIndicator = False
        Me.GridViewWorksOrders.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn22, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn20, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn19
        '
        Me.GridColumn19.FieldName = "PropertyID"
        Me.GridColumn19.Name = "GridColumn19"
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Property"
        Me.GridColumn20.FieldName = "MCPropertyName"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 1
        '
        'GridColumn21
        '
        Me.GridColumn21.FieldName = "BookingID"
        Me.GridColumn21.Name = "GridColumn21"
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Due"
        Me.GridColumn22.ColumnEdit = Me.RepositoryItemDateEdit3
        Me.GridColumn22.FieldName = "DateFrom"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 0
        '
        'RepositoryItemDateEdit3
        '
        Me.RepositoryItemDateEdit3.AutoHeight = False
        Me.RepositoryItemDateEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit3.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit3.Name = "RepositoryItemDateEdit3"
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Description"
        Me.GridColumn23.FieldName = "Name"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 2
        '
        'printDepartingGuests
        '
        Me.printDepartingGuests.Component = Me.GridDepartingGuests
        Me.printDepartingGuests.PrintingSystemBase = Nothing
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.printArrivingGuests, Me.printerDepartingGuests, Me.PB1})
        Me.PrintingSystem1.ShowMarginsWarning = False
        '
        'printArrivingGuests
        '
        Me.printArrivingGuests.Component = Me.GridArrivingGuests
        Me.printArrivingGuests.PrintingSystemBase = Me.PrintingSystem1
        '
        'printerDepartingGuests
        '
        Me.printerDepartingGuests.Component = Me.GridDepartingGuests
        Me.printerDepartingGuests.PrintingSystemBase = Me.PrintingSystem1
        '
        'PB1
        '
        Me.PB1.PrintingSystemBase = Me.PrintingSystem1
        '
        'tbTiles
        '
        Me.tbTiles.Location = New System.Drawing.Point(23, 16)
        Me.tbTiles.Name = "tbTiles"
        Me.tbTiles.SelectedTabPage = Me.tbDashboard
        Me.tbTiles.Size = New System.Drawing.Size(1095, 727)
        Me.tbTiles.TabIndex = 7
        Me.tbTiles.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbDashboard, Me.tbVoicemail, Me.tbMarketPlace, Me.tbScheduleTraining, Me.tabTiles})
        '
        'tbDashboard
        '
        Me.tbDashboard.Controls.Add(Me.tabDashboard)
        Me.tbDashboard.Controls.Add(Me.WebDashbord)
        Me.tbDashboard.Controls.Add(Me.pnlTools)
        Me.tbDashboard.Image = My.Resources.Resources.navDashboard16
        Me.tbDashboard.Name = "tbDashboard"
        Me.tbDashboard.Size = New System.Drawing.Size(1090, 694)
        Me.tbDashboard.Text = "Dashboard"
        '
        'tabDashboard
        '
        Me.tabDashboard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDashboard.Location = New System.Drawing.Point(0, 0)
        Me.tabDashboard.Name = "tabDashboard"
        Me.tabDashboard.SelectedTabPage = Me.tbMap
        Me.tabDashboard.Size = New System.Drawing.Size(770, 661)
        Me.tabDashboard.TabIndex = 3
        Me.tabDashboard.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbMap, Me.tbOverdrawnOwnerAccounts, Me.tbOverdueWorkOrders, Me.tbUpcomingCleans, Me.tbArrivals, Me.tbDepartures, Me.tbCardPayments, Me.tbTimeline})
        '
        'tbMap
        '
        Me.tbMap.Controls.Add(Me.PropertyMap1)
        Me.tbMap.Image = My.Resources.Resources.navLiveViewWebSite16
        Me.tbMap.Name = "tbMap"
        Me.tbMap.Size = New System.Drawing.Size(765, 632)
        Me.tbMap.Text = "Map"
        '
        'PropertyMap1
        '
        Me.PropertyMap1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PropertyMap1.Location = New System.Drawing.Point(0, 0)
        Me.PropertyMap1.Name = "PropertyMap1"
        Me.PropertyMap1.Size = New System.Drawing.Size(765, 632)
        Me.PropertyMap1.TabIndex = 0
        '
        'tbOverdrawnOwnerAccounts
        '
        Me.tbOverdrawnOwnerAccounts.Controls.Add(Me.GridOverdrawnAccounts)
        Me.tbOverdrawnOwnerAccounts.Image = My.Resources.Resources.navOverdrawn16
        Me.tbOverdrawnOwnerAccounts.Name = "tbOverdrawnOwnerAccounts"
        Me.tbOverdrawnOwnerAccounts.Size = New System.Drawing.Size(763, 628)
        Me.tbOverdrawnOwnerAccounts.Text = "Owner Accounts"
        '
        'tbOverdueWorkOrders
        '
        Me.tbOverdueWorkOrders.Controls.Add(Me.GridWorksOrders)
        Me.tbOverdueWorkOrders.Image = CType(resources.GetObject("tbOverdueWorkOrders.Image"), System.Drawing.Image)
        Me.tbOverdueWorkOrders.Name = "tbOverdueWorkOrders"
        Me.tbOverdueWorkOrders.Size = New System.Drawing.Size(763, 628)
        Me.tbOverdueWorkOrders.Text = " Work Orders"
        '
        'tbUpcomingCleans
        '
        Me.tbUpcomingCleans.Controls.Add(Me.GridCleansToday)
        Me.tbUpcomingCleans.Image = My.Resources.Resources.navCleaning16
        Me.tbUpcomingCleans.Name = "tbUpcomingCleans"
        Me.tbUpcomingCleans.Size = New System.Drawing.Size(763, 628)
        Me.tbUpcomingCleans.Text = "Cleans"
        '
        'tbArrivals
        '
        Me.tbArrivals.Controls.Add(Me.GridArrivingGuests)
        Me.tbArrivals.Image = CType(resources.GetObject("tbArrivals.Image"), System.Drawing.Image)
        Me.tbArrivals.Name = "tbArrivals"
        Me.tbArrivals.Size = New System.Drawing.Size(763, 628)
        Me.tbArrivals.Text = "Arrivals"
        '
        'tbDepartures
        '
        Me.tbDepartures.Controls.Add(Me.GridDepartingGuests)
        Me.tbDepartures.Image = CType(resources.GetObject("tbDepartures.Image"), System.Drawing.Image)
        Me.tbDepartures.Name = "tbDepartures"
        Me.tbDepartures.Size = New System.Drawing.Size(763, 628)
        Me.tbDepartures.Text = "Departures"
        '
        'tbCardPayments
        '
        Me.tbCardPayments.Controls.Add(Me.GridCreditCards)
        Me.tbCardPayments.Image = CType(resources.GetObject("tbCardPayments.Image"), System.Drawing.Image)
        Me.tbCardPayments.Name = "tbCardPayments"
        Me.tbCardPayments.Size = New System.Drawing.Size(763, 628)
        Me.tbCardPayments.Text = "Card Payments"
        '
        'tbTimeline
        '
        Me.tbTimeline.Controls.Add(Me.sc1)
        Me.tbTimeline.Image = CType(resources.GetObject("tbTimeline.Image"), System.Drawing.Image)
        Me.tbTimeline.Name = "tbTimeline"
        Me.tbTimeline.Size = New System.Drawing.Size(763, 628)
        Me.tbTimeline.Text = "Timeline"
        '
        'sc1
        '
        Me.sc1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Timeline
        Me.sc1.Appearance.HeaderCaption.Options.UseTextOptions = True
        Me.sc1.Appearance.HeaderCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.sc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sc1.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.Resource
        Me.sc1.LimitInterval.Duration = System.TimeSpan.Parse("32872.00:00:00")
        Me.sc1.LimitInterval.Start = New Date(2000, 5, 1, 0, 0, 0, 0)
        Me.sc1.Location = New System.Drawing.Point(0, 0)
        Me.sc1.LookAndFeel.SkinName = "Money Twins"
        Me.sc1.MenuManager = Me.BarManager1
        Me.sc1.Name = "sc1"
        Me.sc1.OptionsBehavior.ClientTimeZoneId = "US Eastern Standard Time"
        Me.sc1.OptionsBehavior.SelectOnRightClick = True
        Me.sc1.OptionsBehavior.ShowRemindersForm = False
        Me.sc1.OptionsCustomization.AllowAppointmentCopy = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowAppointmentCreate = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowAppointmentDelete = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowAppointmentDrag = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowAppointmentDragBetweenResources = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowAppointmentEdit = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowAppointmentMultiSelect = False
        Me.sc1.OptionsCustomization.AllowAppointmentResize = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowDisplayAppointmentDependencyForm = DevExpress.XtraScheduler.AllowDisplayAppointmentDependencyForm.Always
        Me.sc1.OptionsCustomization.AllowDisplayAppointmentForm = DevExpress.XtraScheduler.AllowDisplayAppointmentForm.Always
        Me.sc1.OptionsCustomization.AllowInplaceEditor = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsPrint.PrintStyle = DevExpress.XtraScheduler.Printing.SchedulerPrintStyleKind.Weekly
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
        Me.sc1.Size = New System.Drawing.Size(763, 628)
        Me.sc1.Start = New Date(2009, 6, 1, 0, 0, 0, 0)
        Me.sc1.Storage = Me.SS1
        Me.sc1.TabIndex = 2
        Me.sc1.Text = "SchedulerControl1"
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
        Me.sc1.Views.TimelineView.ResourcesPerPage = 10
        TimeScaleMonth1.DisplayFormat = "MMMM yyyy"
        TimeScaleFixedInterval1.DisplayFormat = "ddd"
        TimeScaleFixedInterval1.DisplayName = "Day"
        TimeScaleFixedInterval1.Enabled = False
        TimeScaleFixedInterval1.Value = System.TimeSpan.Parse("1.00:00:00")
        TimeScaleFixedInterval1.Width = 31
        TimeScaleDay1.DisplayFormat = "dd"
        TimeScaleDay1.DisplayName = "Date"
        TimeScaleDay1.Width = 30
        Me.sc1.Views.TimelineView.Scales.Add(TimeScaleMonth1)
        Me.sc1.Views.TimelineView.Scales.Add(TimeScaleFixedInterval1)
        Me.sc1.Views.TimelineView.Scales.Add(TimeScaleDay1)
        Me.sc1.Views.TimelineView.SelectionBar.Height = 1
        Me.sc1.Views.TimelineView.TimelineScrollBarVisible = True
        Me.sc1.Views.TimelineView.WorkTime.End = System.TimeSpan.Parse("23:59:59")
        Me.sc1.Views.TimelineView.WorkTime.Start = System.TimeSpan.Parse("00:00:00")
        Me.sc1.Views.WeekView.Enabled = False
        Me.sc1.Views.WorkWeekView.Enabled = False
        Me.sc1.Views.WorkWeekView.TimeRulers.Add(TimeRuler2)
        '
        'SS1
        '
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
        Me.SS1.Resources.CustomFieldMappings.Add(New DevExpress.XtraScheduler.ResourceCustomFieldMapping("AOAProperty", "AOAProperty", DevExpress.XtraScheduler.FieldValueType.[Boolean]))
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
        'WebDashbord
        '
        Me.WebDashbord.Dock = System.Windows.Forms.DockStyle.Right
        Me.WebDashbord.Location = New System.Drawing.Point(770, 0)
        Me.WebDashbord.MinimumSize = New System.Drawing.Size(20, 200)
        Me.WebDashbord.Name = "WebDashbord"
        Me.WebDashbord.ScriptErrorsSuppressed = True
        Me.WebDashbord.Size = New System.Drawing.Size(320, 661)
        Me.WebDashbord.TabIndex = 8
        '
        'tbVoicemail
        '
        Me.tbVoicemail.Controls.Add(Me.Voicemail1)
        Me.tbVoicemail.Image = My.Resources.Resources.comm_20px
        Me.tbVoicemail.Name = "tbVoicemail"
        Me.tbVoicemail.Size = New System.Drawing.Size(1089, 692)
        Me.tbVoicemail.Text = "Voice and Communications"
        '
        'Voicemail1
        '
        Me.Voicemail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Voicemail1.Location = New System.Drawing.Point(0, 0)
        Me.Voicemail1.Name = "Voicemail1"
        Me.Voicemail1.Size = New System.Drawing.Size(1089, 692)
        Me.Voicemail1.TabIndex = 0
        '
        'tbMarketPlace
        '
        Me.tbMarketPlace.Controls.Add(Me.wbMarketPlace)
        Me.tbMarketPlace.Image = My.Resources.Resources.Marketplace
        Me.tbMarketPlace.Name = "tbMarketPlace"
        Me.tbMarketPlace.Size = New System.Drawing.Size(1089, 692)
        Me.tbMarketPlace.Text = "Market Place"
        '
        'wbMarketPlace
        '
        Me.wbMarketPlace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbMarketPlace.Location = New System.Drawing.Point(0, 0)
        Me.wbMarketPlace.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbMarketPlace.Name = "wbMarketPlace"
        Me.wbMarketPlace.ScriptErrorsSuppressed = True
        Me.wbMarketPlace.Size = New System.Drawing.Size(1089, 692)
        Me.wbMarketPlace.TabIndex = 0
        '
        'tbScheduleTraining
        '
        Me.tbScheduleTraining.Controls.Add(Me.wbTraining)
        Me.tbScheduleTraining.Image = My.Resources.Resources.Training
        Me.tbScheduleTraining.Name = "tbScheduleTraining"
        Me.tbScheduleTraining.Size = New System.Drawing.Size(1089, 692)
        Me.tbScheduleTraining.Text = "Tutorials && Videos"
        '
        'wbTraining
        '
        Me.wbTraining.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbTraining.Location = New System.Drawing.Point(0, 0)
        Me.wbTraining.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbTraining.Name = "wbTraining"
        Me.wbTraining.ScriptErrorsSuppressed = True
        Me.wbTraining.Size = New System.Drawing.Size(1089, 692)
        Me.wbTraining.TabIndex = 1
        '
        'tabTiles
        '
        Me.tabTiles.Controls.Add(Me.TileControl1)
        Me.tabTiles.Name = "tabTiles"
        Me.tabTiles.PageVisible = False
        Me.tabTiles.Size = New System.Drawing.Size(1089, 692)
        Me.tabTiles.Text = "Notifications"
        '
        'TileControl1
        '
        Me.TileControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TileControl1.Groups.Add(Me.TileGroup2)
        Me.TileControl1.Groups.Add(Me.TileGroup3)
        Me.TileControl1.Location = New System.Drawing.Point(0, 0)
        Me.TileControl1.MaxId = 7
        Me.TileControl1.Name = "TileControl1"
        Me.TileControl1.RowCount = 8
        Me.TileControl1.SelectedItem = Me.TileItem2
        Me.TileControl1.Size = New System.Drawing.Size(1089, 692)
        Me.TileControl1.TabIndex = 0
        Me.TileControl1.Text = "TileControl1"
        Me.TileControl1.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Center
        '
        'TileGroup2
        '
        Me.TileGroup2.Items.Add(Me.TileItem2)
        Me.TileGroup2.Items.Add(Me.TileItem3)
        Me.TileGroup2.Items.Add(Me.TileItem1)
        Me.TileGroup2.Name = "TileGroup2"
        Me.TileGroup2.Text = Nothing
        '
        'TileItem2
        '
        TileItemElement1.Text = "TileItem2"
        Me.TileItem2.Elements.Add(TileItemElement1)
        Me.TileItem2.Id = 1
        Me.TileItem2.Name = "TileItem2"
        '
        'TileItem3
        '
        TileItemElement24.Text = "TileItem3"
        Me.TileItem3.Elements.Add(TileItemElement24)
        Me.TileItem3.Id = 2
        Me.TileItem3.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItem3.Name = "TileItem3"
        '
        'TileItem1
        '
        Me.TileItem1.BackgroundImage = My.Resources.Resources.delete_state_1
        TileItemElement25.Image = My.Resources.Resources.AccessControl
        TileItemElement25.Text = "TileItem1"
        TileItemElement25.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TileItem1.Elements.Add(TileItemElement25)
        TileItemFrame1.Animation = DevExpress.XtraEditors.TileItemContentAnimationType.ScrollDown
        TileItemFrame1.BackgroundImage = My.Resources.Resources.delete_state_1
        TileItemElement26.Image = My.Resources.Resources.AccessControl
        TileItemElement26.Text = "TileItem1"
        TileItemElement26.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemFrame1.Elements.Add(TileItemElement26)
        TileItemFrame1.Image = My.Resources.Resources.AccessControl
        TileItemElement27.Text = "TileItem1"
        TileItemFrame2.Elements.Add(TileItemElement27)
        Me.TileItem1.Frames.Add(TileItemFrame1)
        Me.TileItem1.Frames.Add(TileItemFrame2)
        Me.TileItem1.Id = 0
        Me.TileItem1.Name = "TileItem1"
        '
        'TileGroup3
        '
        Me.TileGroup3.Items.Add(Me.TileItem4)
        Me.TileGroup3.Items.Add(Me.TileItem5)
        Me.TileGroup3.Items.Add(Me.TileItem6)
        Me.TileGroup3.Items.Add(Me.TileItem7)
        Me.TileGroup3.Name = "TileGroup3"
        Me.TileGroup3.Text = Nothing
        '
        'TileItem4
        '
        TileItemElement2.Text = "TileItem1"
        TileItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement3.Text = "element1"
        TileItemElement4.Text = "element2"
        TileItemElement5.Text = "element3"
        TileItemElement6.Text = "element4"
        Me.TileItem4.Elements.Add(TileItemElement2)
        Me.TileItem4.Elements.Add(TileItemElement3)
        Me.TileItem4.Elements.Add(TileItemElement4)
        Me.TileItem4.Elements.Add(TileItemElement5)
        Me.TileItem4.Elements.Add(TileItemElement6)
        Me.TileItem4.Id = 3
        Me.TileItem4.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItem4.Name = "TileItem4"
        '
        'TileItem5
        '
        TileItemElement7.Text = "TileItem5"
        Me.TileItem5.Elements.Add(TileItemElement7)
        Me.TileItem5.Id = 4
        Me.TileItem5.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItem5.Name = "TileItem5"
        '
        'TileItem6
        '
        TileItemElement8.Text = "TileItem6"
        Me.TileItem6.Elements.Add(TileItemElement8)
        Me.TileItem6.Id = 5
        Me.TileItem6.Name = "TileItem6"
        '
        'TileItem7
        '
        TileItemElement9.Text = "TileItem7"
        Me.TileItem7.Elements.Add(TileItemElement9)
        Me.TileItem7.Id = 6
        Me.TileItem7.Name = "TileItem7"
        '
        'panelDashBoard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tbTiles)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "panelDashBoard"
        Me.Size = New System.Drawing.Size(1277, 814)
        CType(Me.GridCreditCards, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCreditCards, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridOverdrawnAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOverdrawnAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOverdrawnOwnerAccountsByOwner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTools, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTools.ResumeLayout(False)
        Me.pnlTools.PerformLayout()
        CType(Me.cmbDaysAhead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckGroupOAByOwner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCleansToday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCleansToday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDepartingGuests, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDepartingGuests, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit4.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridArrivingGuests, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewArrivingGuests, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridWorksOrders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewWorksOrders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbTiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbTiles.ResumeLayout(False)
        Me.tbDashboard.ResumeLayout(False)
        CType(Me.tabDashboard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDashboard.ResumeLayout(False)
        Me.tbMap.ResumeLayout(False)
        Me.tbOverdrawnOwnerAccounts.ResumeLayout(False)
        Me.tbOverdueWorkOrders.ResumeLayout(False)
        Me.tbUpcomingCleans.ResumeLayout(False)
        Me.tbArrivals.ResumeLayout(False)
        Me.tbDepartures.ResumeLayout(False)
        Me.tbCardPayments.ResumeLayout(False)
        Me.tbTimeline.ResumeLayout(False)
        CType(Me.sc1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSAllBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSResources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbVoicemail.ResumeLayout(False)
        Me.tbMarketPlace.ResumeLayout(False)
        Me.tbScheduleTraining.ResumeLayout(False)
        Me.tabTiles.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
