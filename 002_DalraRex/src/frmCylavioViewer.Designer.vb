<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCylavioViewer
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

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
        Dim LimitIntervalDurationSpan As System.TimeSpan = System.TimeSpan.Parse("32872.00:00:00")
        Dim LimitIntervalStartValue As System.DateTime = New System.DateTime(2000, 5, 1, 0, 0, 0, 0)
        Dim TimeSlot3 As DevExpress.XtraScheduler.TimeSlot = New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("01:00:00"), "60 Minutes", "6&0 Minutes")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCylavioViewer))
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim DailyPrintStyle2 As DevExpress.XtraScheduler.Printing.DailyPrintStyle = New DevExpress.XtraScheduler.Printing.DailyPrintStyle
        Dim WeeklyPrintStyle2 As DevExpress.XtraScheduler.Printing.WeeklyPrintStyle = New DevExpress.XtraScheduler.Printing.WeeklyPrintStyle
        Dim MonthlyPrintStyle1 As DevExpress.XtraScheduler.Printing.MonthlyPrintStyle = New DevExpress.XtraScheduler.Printing.MonthlyPrintStyle
        Dim TriFoldPrintStyle1 As DevExpress.XtraScheduler.Printing.TriFoldPrintStyle = New DevExpress.XtraScheduler.Printing.TriFoldPrintStyle
        Dim CalendarDetailsPrintStyle1 As DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle = New DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle
        Dim MemoPrintStyle1 As DevExpress.XtraScheduler.Printing.MemoPrintStyle = New DevExpress.XtraScheduler.Printing.MemoPrintStyle
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler
        Dim Scale9 As DevExpress.XtraScheduler.TimeScaleYear = New DevExpress.XtraScheduler.TimeScaleYear
        Dim Scale8 As DevExpress.XtraScheduler.TimeScaleQuarter = New DevExpress.XtraScheduler.TimeScaleQuarter
        Dim Scale7 As DevExpress.XtraScheduler.TimeScaleMonth = New DevExpress.XtraScheduler.TimeScaleMonth
        Dim Scale6 As DevExpress.XtraScheduler.TimeScaleWeek = New DevExpress.XtraScheduler.TimeScaleWeek
        Dim Scale5 As DevExpress.XtraScheduler.TimeScaleDay = New DevExpress.XtraScheduler.TimeScaleDay
        Dim Scale4 As DevExpress.XtraScheduler.TimeScaleHour = New DevExpress.XtraScheduler.TimeScaleHour
        Dim Scale3 As DevExpress.XtraScheduler.TimeScaleFixedInterval = New DevExpress.XtraScheduler.TimeScaleFixedInterval
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.colComplete = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.Owners = New DevExpress.XtraTab.XtraTabPage
        Me.GridOwners = New DevExpress.XtraGrid.GridControl
        Me.BSUsers = New System.Windows.Forms.BindingSource
        Me.CardViewOwners = New DevExpress.XtraGrid.Views.Card.CardView
        Me.colFullName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAddress1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAddress2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCity = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colState = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCountry = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colZipCode = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colITIN = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl
        Me.btnPrintOwners = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.txtFilterOwners = New DevExpress.XtraEditors.TextEdit
        Me.Properties = New DevExpress.XtraTab.XtraTabPage
        Me.GridProperties = New DevExpress.XtraGrid.GridControl
        Me.BSProperties = New System.Windows.Forms.BindingSource
        Me.GridViewProperties = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colMCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPropertyAddress1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTelephone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton
        Me.Bookings = New DevExpress.XtraTab.XtraTabPage
        Me.GridBookings = New DevExpress.XtraGrid.GridControl
        Me.BSBookings = New System.Windows.Forms.BindingSource
        Me.GridViewBookings = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDateFrom = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.colDateTo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPoolHeat = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.colBookingRequirements = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.btnPrintBookings = New DevExpress.XtraEditors.SimpleButton
        Me.radShowBookings = New DevExpress.XtraEditors.RadioGroup
        Me.Cleans = New DevExpress.XtraTab.XtraTabPage
        Me.GridCleans = New DevExpress.XtraGrid.GridControl
        Me.BSCleans = New System.Windows.Forms.BindingSource
        Me.GridViewCleans = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colProperty = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCleaner = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGuestName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.btnPrintCleans = New DevExpress.XtraEditors.SimpleButton
        Me.WorksOrders = New DevExpress.XtraTab.XtraTabPage
        Me.GridWOs = New DevExpress.XtraGrid.GridControl
        Me.BSWorksOrders = New System.Windows.Forms.BindingSource
        Me.GridViewWOs = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.btnPrintWorksOrders = New DevExpress.XtraEditors.SimpleButton
        Me.Contacts = New DevExpress.XtraTab.XtraTabPage
        Me.GridMCContacts = New DevExpress.XtraGrid.GridControl
        Me.BSContacts = New System.Windows.Forms.BindingSource
        Me.GridViewMCContacts = New DevExpress.XtraGrid.Views.Card.CardView
        Me.colFirstName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLastName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCompanyName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFileAs = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEmailAddress = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colWebsite = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTelephone1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCategoryName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSubCategoryName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.btnPrintContacts = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.txtFilter = New DevExpress.XtraEditors.TextEdit
        Me.Schedule = New DevExpress.XtraTab.XtraTabPage
        Me.sc1 = New DevExpress.XtraScheduler.SchedulerControl
        Me.SS1 = New DevExpress.XtraScheduler.SchedulerStorage
        Me.BSAppointments = New System.Windows.Forms.BindingSource
        Me.BSResources = New System.Windows.Forms.BindingSource
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup
        Me.lblPropertiesPerPage = New DevExpress.XtraEditors.LabelControl
        Me.TrackerRescourcesPerPage = New DevExpress.XtraEditors.TrackBarControl
        Me.DateNavigator1 = New DevExpress.XtraScheduler.DateNavigator
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel
        Me.ViewNavigatorZoomOutItem1 = New DevExpress.XtraScheduler.UI.ViewNavigatorZoomOutItem
        Me.ViewNavigatorZoomInItem1 = New DevExpress.XtraScheduler.UI.ViewNavigatorZoomInItem
        Me.ViewNavigatorTodayItem1 = New DevExpress.XtraScheduler.UI.ViewNavigatorTodayItem
        Me.ViewNavigatorForwardItem1 = New DevExpress.XtraScheduler.UI.ViewNavigatorForwardItem
        Me.ViewNavigatorBackwardItem1 = New DevExpress.XtraScheduler.UI.ViewNavigatorBackwardItem
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.Owners.SuspendLayout()
        CType(Me.GridOwners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardViewOwners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.txtFilterOwners.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Properties.SuspendLayout()
        CType(Me.GridProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        Me.Bookings.SuspendLayout()
        CType(Me.GridBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.radShowBookings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Cleans.SuspendLayout()
        CType(Me.GridCleans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSCleans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCleans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.WorksOrders.SuspendLayout()
        CType(Me.GridWOs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSWorksOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewWOs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.Contacts.SuspendLayout()
        CType(Me.GridMCContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMCContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.txtFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Schedule.SuspendLayout()
        CType(Me.sc1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSAppointments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSResources, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackerRescourcesPerPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackerRescourcesPerPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colComplete
        '
        Me.colComplete.AppearanceHeader.Options.UseTextOptions = True
        Me.colComplete.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colComplete.Caption = "Complete"
        Me.colComplete.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.colComplete.FieldName = "Complete"
        Me.colComplete.Name = "colComplete"
        Me.colComplete.OptionsColumn.AllowFocus = False
        Me.colComplete.Visible = True
        Me.colComplete.VisibleIndex = 3
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        Me.RepositoryItemCheckEdit2.ValueChecked = -1
        Me.RepositoryItemCheckEdit2.ValueUnchecked = 0
        '
        'ClientPanel
        '
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Controls.Add(Me.XtraTabControl1)
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(0, 54)
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(992, 622)
        Me.ClientPanel.TabIndex = 2
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.Owners
        Me.XtraTabControl1.Size = New System.Drawing.Size(992, 622)
        Me.XtraTabControl1.TabIndex = 2
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Owners, Me.Properties, Me.Bookings, Me.Cleans, Me.WorksOrders, Me.Contacts, Me.Schedule})
        '
        'Owners
        '
        Me.Owners.Controls.Add(Me.GridOwners)
        Me.Owners.Controls.Add(Me.PanelControl6)
        Me.Owners.Image = My.Resources.Resources.navUserAccount16
        Me.Owners.Name = "Owners"
        Me.Owners.Size = New System.Drawing.Size(990, 597)
        Me.Owners.Text = "Owner Details"
        '
        'GridOwners
        '
        Me.GridOwners.DataSource = Me.BSUsers
        Me.GridOwners.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOwners.Location = New System.Drawing.Point(0, 0)
        Me.GridOwners.MainView = Me.CardViewOwners
        Me.GridOwners.MenuManager = Me.RibbonControl
        Me.GridOwners.Name = "GridOwners"
        Me.GridOwners.Size = New System.Drawing.Size(990, 565)
        Me.GridOwners.TabIndex = 21
        Me.GridOwners.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CardViewOwners})
        '
        'CardViewOwners
        '
        Me.CardViewOwners.CardCaptionFormat = "{1}"
        Me.CardViewOwners.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFullName, Me.colAddress1, Me.colAddress2, Me.colCity, Me.colState, Me.colCountry, Me.colZipCode, Me.colEmail, Me.colITIN, Me.GridColumn6})
        Me.CardViewOwners.FocusedCardTopFieldIndex = 0
        Me.CardViewOwners.GridControl = Me.GridOwners
        Me.CardViewOwners.Name = "CardViewOwners"
        Me.CardViewOwners.OptionsBehavior.Editable = False
        Me.CardViewOwners.OptionsView.ShowEmptyFields = False
        Me.CardViewOwners.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.CardViewOwners.OptionsView.ShowQuickCustomizeButton = False
        Me.CardViewOwners.OptionsView.ShowViewCaption = True
        Me.CardViewOwners.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        Me.CardViewOwners.ViewCaption = "Property Owner Details"
        '
        'colFullName
        '
        Me.colFullName.Caption = "Name"
        Me.colFullName.FieldName = "FullName"
        Me.colFullName.Name = "colFullName"
        Me.colFullName.Visible = True
        Me.colFullName.VisibleIndex = 0
        '
        'colAddress1
        '
        Me.colAddress1.Caption = "Address 1"
        Me.colAddress1.FieldName = "Address1"
        Me.colAddress1.Name = "colAddress1"
        Me.colAddress1.Visible = True
        Me.colAddress1.VisibleIndex = 1
        '
        'colAddress2
        '
        Me.colAddress2.Caption = "Address 2"
        Me.colAddress2.FieldName = "Address2"
        Me.colAddress2.Name = "colAddress2"
        Me.colAddress2.OptionsColumn.ShowCaption = False
        Me.colAddress2.Visible = True
        Me.colAddress2.VisibleIndex = 2
        '
        'colCity
        '
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 3
        '
        'colState
        '
        Me.colState.Caption = "State / County"
        Me.colState.FieldName = "State"
        Me.colState.Name = "colState"
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 4
        '
        'colCountry
        '
        Me.colCountry.FieldName = "Country"
        Me.colCountry.Name = "colCountry"
        Me.colCountry.Visible = True
        Me.colCountry.VisibleIndex = 5
        '
        'colZipCode
        '
        Me.colZipCode.Caption = "Zip / Post Code"
        Me.colZipCode.FieldName = "ZipCode"
        Me.colZipCode.Name = "colZipCode"
        Me.colZipCode.Visible = True
        Me.colZipCode.VisibleIndex = 6
        '
        'colEmail
        '
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 7
        '
        'colITIN
        '
        Me.colITIN.FieldName = "ITIN"
        Me.colITIN.Name = "colITIN"
        Me.colITIN.Visible = True
        Me.colITIN.VisibleIndex = 8
        '
        'GridColumn6
        '
        Me.GridColumn6.FieldName = "Telephone"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 9
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonText = Nothing
        Me.RibbonControl.ApplicationIcon = CType(resources.GetObject("RibbonControl.ApplicationIcon"), System.Drawing.Bitmap)
        '
        '
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.ExpandCollapseItem.Name = ""
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 10
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.ShowToolbarCustomizeItem = False
        Me.RibbonControl.Size = New System.Drawing.Size(992, 54)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 676)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(992, 23)
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.btnPrintOwners)
        Me.PanelControl6.Controls.Add(Me.LabelControl11)
        Me.PanelControl6.Controls.Add(Me.txtFilterOwners)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl6.Location = New System.Drawing.Point(0, 565)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(990, 32)
        Me.PanelControl6.TabIndex = 4
        '
        'btnPrintOwners
        '
        Me.btnPrintOwners.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrintOwners.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintOwners.Location = New System.Drawing.Point(920, 0)
        Me.btnPrintOwners.Name = "btnPrintOwners"
        Me.btnPrintOwners.Size = New System.Drawing.Size(70, 32)
        Me.btnPrintOwners.TabIndex = 4
        Me.btnPrintOwners.Text = "Print"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(9, 10)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl11.TabIndex = 1
        Me.LabelControl11.Text = "Filter"
        '
        'txtFilterOwners
        '
        Me.txtFilterOwners.Location = New System.Drawing.Point(39, 6)
        Me.txtFilterOwners.MenuManager = Me.RibbonControl
        Me.txtFilterOwners.Name = "txtFilterOwners"
        Me.txtFilterOwners.Size = New System.Drawing.Size(198, 20)
        Me.txtFilterOwners.TabIndex = 0
        '
        'Properties
        '
        Me.Properties.Controls.Add(Me.GridProperties)
        Me.Properties.Controls.Add(Me.PanelControl7)
        Me.Properties.Image = My.Resources.Resources.navPropertyDetalsIcon16
        Me.Properties.Name = "Properties"
        Me.Properties.Size = New System.Drawing.Size(990, 598)
        Me.Properties.Text = "Property Details"
        '
        'GridProperties
        '
        Me.GridProperties.DataSource = Me.BSProperties
        Me.GridProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProperties.Location = New System.Drawing.Point(0, 0)
        Me.GridProperties.MainView = Me.GridViewProperties
        Me.GridProperties.MenuManager = Me.RibbonControl
        Me.GridProperties.Name = "GridProperties"
        Me.GridProperties.Size = New System.Drawing.Size(990, 568)
        Me.GridProperties.TabIndex = 0
        Me.GridProperties.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewProperties})
        '
        'GridViewProperties
        '
        Me.GridViewProperties.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMCPropertyName, Me.colPropertyAddress1, Me.colTelephone, Me.GridColumn3, Me.GridColumn4})
        Me.GridViewProperties.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewProperties.GridControl = Me.GridProperties
        Me.GridViewProperties.Name = "GridViewProperties"
        Me.GridViewProperties.OptionsBehavior.Editable = False
        Me.GridViewProperties.OptionsCustomization.AllowFilter = False
        Me.GridViewProperties.OptionsCustomization.AllowGroup = False
        Me.GridViewProperties.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewProperties.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewProperties.OptionsView.ShowAutoFilterRow = True
        Me.GridViewProperties.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewProperties.OptionsView.ShowGroupPanel = False
        Me.GridViewProperties.OptionsView.ShowIndicator = False
        Me.GridViewProperties.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colMCPropertyName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.Caption = "Property"
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.OptionsColumn.AllowFocus = False
        Me.colMCPropertyName.OptionsColumn.ReadOnly = True
        Me.colMCPropertyName.OptionsColumn.ShowInCustomizationForm = False
        Me.colMCPropertyName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colMCPropertyName.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.VisibleIndex = 0
        Me.colMCPropertyName.Width = 105
        '
        'colPropertyAddress1
        '
        Me.colPropertyAddress1.Caption = "Address"
        Me.colPropertyAddress1.FieldName = "PropertyAddress1"
        Me.colPropertyAddress1.Name = "colPropertyAddress1"
        Me.colPropertyAddress1.OptionsColumn.AllowFocus = False
        Me.colPropertyAddress1.OptionsColumn.ReadOnly = True
        Me.colPropertyAddress1.OptionsColumn.ShowInCustomizationForm = False
        Me.colPropertyAddress1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colPropertyAddress1.Visible = True
        Me.colPropertyAddress1.VisibleIndex = 1
        Me.colPropertyAddress1.Width = 151
        '
        'colTelephone
        '
        Me.colTelephone.Caption = "Telephone"
        Me.colTelephone.FieldName = "Telephone"
        Me.colTelephone.Name = "colTelephone"
        Me.colTelephone.OptionsColumn.AllowFocus = False
        Me.colTelephone.OptionsColumn.ReadOnly = True
        Me.colTelephone.OptionsColumn.ShowInCustomizationForm = False
        Me.colTelephone.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colTelephone.Visible = True
        Me.colTelephone.VisibleIndex = 2
        Me.colTelephone.Width = 154
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "Beds"
        Me.GridColumn3.FieldName = "Bedrooms"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn4.Caption = "Baths"
        Me.GridColumn4.DisplayFormat.FormatString = "#.#"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "Bathrooms"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 4
        '
        'PanelControl7
        '
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.btnPrint)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl7.Location = New System.Drawing.Point(0, 568)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(990, 30)
        Me.PanelControl7.TabIndex = 2
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrint.Location = New System.Drawing.Point(920, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(70, 30)
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "Print"
        '
        'Bookings
        '
        Me.Bookings.Controls.Add(Me.GridBookings)
        Me.Bookings.Controls.Add(Me.PanelControl2)
        Me.Bookings.Image = My.Resources.Resources.navBookings16
        Me.Bookings.Name = "Bookings"
        Me.Bookings.Size = New System.Drawing.Size(990, 598)
        Me.Bookings.Text = "Bookings"
        '
        'GridBookings
        '
        Me.GridBookings.DataSource = Me.BSBookings
        Me.GridBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBookings.Location = New System.Drawing.Point(0, 0)
        Me.GridBookings.MainView = Me.GridViewBookings
        Me.GridBookings.MenuManager = Me.RibbonControl
        Me.GridBookings.Name = "GridBookings"
        Me.GridBookings.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemMemoExEdit1})
        Me.GridBookings.Size = New System.Drawing.Size(990, 564)
        Me.GridBookings.TabIndex = 0
        Me.GridBookings.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBookings})
        '
        'GridViewBookings
        '
        Me.GridViewBookings.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.colDateFrom, Me.colDateTo, Me.colName, Me.colPoolHeat, Me.colBookingRequirements})
        Me.GridViewBookings.GridControl = Me.GridBookings
        Me.GridViewBookings.Name = "GridViewBookings"
        Me.GridViewBookings.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewBookings.OptionsBehavior.Editable = False
        Me.GridViewBookings.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewBookings.OptionsFilter.AllowFilterEditor = False
        Me.GridViewBookings.OptionsPrint.PrintPreview = True
        Me.GridViewBookings.OptionsView.AutoCalcPreviewLineCount = True
        Me.GridViewBookings.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewBookings.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewBookings.OptionsView.ShowAutoFilterRow = True
        Me.GridViewBookings.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewBookings.OptionsView.ShowGroupedColumns = True
        Me.GridViewBookings.OptionsView.ShowIndicator = False
        Me.GridViewBookings.OptionsView.ShowPreview = True
        Me.GridViewBookings.PreviewFieldName = "Comments"
        Me.GridViewBookings.PreviewIndent = 20
        Me.GridViewBookings.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDateFrom, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Property"
        Me.GridColumn1.FieldName = "MCPropertyName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowFocus = False
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'colDateFrom
        '
        Me.colDateFrom.Caption = "Arrive"
        Me.colDateFrom.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colDateFrom.FieldName = "DateFrom"
        Me.colDateFrom.Name = "colDateFrom"
        Me.colDateFrom.OptionsColumn.AllowFocus = False
        Me.colDateFrom.Visible = True
        Me.colDateFrom.VisibleIndex = 1
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'colDateTo
        '
        Me.colDateTo.Caption = "Depart"
        Me.colDateTo.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colDateTo.FieldName = "DateTo"
        Me.colDateTo.Name = "colDateTo"
        Me.colDateTo.OptionsColumn.AllowFocus = False
        Me.colDateTo.Visible = True
        Me.colDateTo.VisibleIndex = 2
        '
        'colName
        '
        Me.colName.Caption = "Guest"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.OptionsColumn.AllowFocus = False
        Me.colName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 3
        '
        'colPoolHeat
        '
        Me.colPoolHeat.AppearanceHeader.Options.UseTextOptions = True
        Me.colPoolHeat.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPoolHeat.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colPoolHeat.FieldName = "PoolHeat"
        Me.colPoolHeat.Name = "colPoolHeat"
        Me.colPoolHeat.OptionsColumn.AllowFocus = False
        Me.colPoolHeat.Visible = True
        Me.colPoolHeat.VisibleIndex = 4
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'colBookingRequirements
        '
        Me.colBookingRequirements.AppearanceCell.Options.UseTextOptions = True
        Me.colBookingRequirements.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBookingRequirements.AppearanceHeader.Options.UseTextOptions = True
        Me.colBookingRequirements.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBookingRequirements.Caption = "Requirements"
        Me.colBookingRequirements.FieldName = "BookingRequirements"
        Me.colBookingRequirements.Name = "colBookingRequirements"
        Me.colBookingRequirements.OptionsColumn.AllowFocus = False
        Me.colBookingRequirements.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colBookingRequirements.Visible = True
        Me.colBookingRequirements.VisibleIndex = 5
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnPrintBookings)
        Me.PanelControl2.Controls.Add(Me.radShowBookings)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 564)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(990, 34)
        Me.PanelControl2.TabIndex = 1
        '
        'btnPrintBookings
        '
        Me.btnPrintBookings.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrintBookings.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintBookings.Location = New System.Drawing.Point(920, 0)
        Me.btnPrintBookings.Name = "btnPrintBookings"
        Me.btnPrintBookings.Size = New System.Drawing.Size(70, 34)
        Me.btnPrintBookings.TabIndex = 1
        Me.btnPrintBookings.Text = "Print"
        '
        'radShowBookings
        '
        Me.radShowBookings.EditValue = 0
        Me.radShowBookings.Location = New System.Drawing.Point(3, 2)
        Me.radShowBookings.MenuManager = Me.RibbonControl
        Me.radShowBookings.Name = "radShowBookings"
        Me.radShowBookings.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Show all Bookings"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Show Current Guests")})
        Me.radShowBookings.Size = New System.Drawing.Size(267, 30)
        Me.radShowBookings.TabIndex = 0
        '
        'Cleans
        '
        Me.Cleans.Controls.Add(Me.GridCleans)
        Me.Cleans.Controls.Add(Me.PanelControl3)
        Me.Cleans.Image = My.Resources.Resources.navCleaning16
        Me.Cleans.Name = "Cleans"
        Me.Cleans.Size = New System.Drawing.Size(990, 598)
        Me.Cleans.Text = "Cleans"
        '
        'GridCleans
        '
        Me.GridCleans.DataSource = Me.BSCleans
        Me.GridCleans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCleans.Location = New System.Drawing.Point(0, 0)
        Me.GridCleans.MainView = Me.GridViewCleans
        Me.GridCleans.MenuManager = Me.RibbonControl
        Me.GridCleans.Name = "GridCleans"
        Me.GridCleans.Size = New System.Drawing.Size(990, 568)
        Me.GridCleans.TabIndex = 0
        Me.GridCleans.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCleans})
        '
        'GridViewCleans
        '
        Me.GridViewCleans.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProperty, Me.colDate, Me.colCleaner, Me.colGuestName})
        Me.GridViewCleans.GridControl = Me.GridCleans
        Me.GridViewCleans.Name = "GridViewCleans"
        Me.GridViewCleans.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewCleans.OptionsBehavior.Editable = False
        Me.GridViewCleans.OptionsCustomization.AllowFilter = False
        Me.GridViewCleans.OptionsPrint.PrintPreview = True
        Me.GridViewCleans.OptionsView.AutoCalcPreviewLineCount = True
        Me.GridViewCleans.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewCleans.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewCleans.OptionsView.ShowAutoFilterRow = True
        Me.GridViewCleans.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewCleans.OptionsView.ShowGroupedColumns = True
        Me.GridViewCleans.OptionsView.ShowIndicator = False
        Me.GridViewCleans.OptionsView.ShowPreview = True
        Me.GridViewCleans.PreviewFieldName = "Comments"
        Me.GridViewCleans.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDate, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colProperty
        '
        Me.colProperty.FieldName = "Property"
        Me.colProperty.Name = "colProperty"
        Me.colProperty.OptionsColumn.AllowFocus = False
        Me.colProperty.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colProperty.Visible = True
        Me.colProperty.VisibleIndex = 0
        '
        'colDate
        '
        Me.colDate.FieldName = "Date"
        Me.colDate.Name = "colDate"
        Me.colDate.OptionsColumn.AllowFocus = False
        Me.colDate.Visible = True
        Me.colDate.VisibleIndex = 1
        '
        'colCleaner
        '
        Me.colCleaner.FieldName = "Cleaner"
        Me.colCleaner.Name = "colCleaner"
        Me.colCleaner.OptionsColumn.AllowFocus = False
        Me.colCleaner.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colCleaner.Visible = True
        Me.colCleaner.VisibleIndex = 2
        '
        'colGuestName
        '
        Me.colGuestName.FieldName = "GuestName"
        Me.colGuestName.Name = "colGuestName"
        Me.colGuestName.OptionsColumn.AllowFocus = False
        Me.colGuestName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colGuestName.Visible = True
        Me.colGuestName.VisibleIndex = 3
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.btnPrintCleans)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 568)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(990, 30)
        Me.PanelControl3.TabIndex = 1
        '
        'btnPrintCleans
        '
        Me.btnPrintCleans.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrintCleans.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintCleans.Location = New System.Drawing.Point(920, 0)
        Me.btnPrintCleans.Name = "btnPrintCleans"
        Me.btnPrintCleans.Size = New System.Drawing.Size(70, 30)
        Me.btnPrintCleans.TabIndex = 2
        Me.btnPrintCleans.Text = "Print"
        '
        'WorksOrders
        '
        Me.WorksOrders.Controls.Add(Me.GridWOs)
        Me.WorksOrders.Controls.Add(Me.PanelControl4)
        Me.WorksOrders.Image = My.Resources.Resources.navGeneralWebSettings16
        Me.WorksOrders.Name = "WorksOrders"
        Me.WorksOrders.Size = New System.Drawing.Size(990, 598)
        Me.WorksOrders.Text = "WorksOrders"
        '
        'GridWOs
        '
        Me.GridWOs.DataSource = Me.BSWorksOrders
        Me.GridWOs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridWOs.Location = New System.Drawing.Point(0, 0)
        Me.GridWOs.MainView = Me.GridViewWOs
        Me.GridWOs.MenuManager = Me.RibbonControl
        Me.GridWOs.Name = "GridWOs"
        Me.GridWOs.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2})
        Me.GridWOs.Size = New System.Drawing.Size(990, 568)
        Me.GridWOs.TabIndex = 3
        Me.GridWOs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewWOs})
        '
        'GridViewWOs
        '
        Me.GridViewWOs.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn7, Me.GridColumn5, Me.colComplete})
        StyleFormatCondition3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout)
        StyleFormatCondition3.Appearance.ForeColor = System.Drawing.Color.LightGray
        StyleFormatCondition3.Appearance.Options.UseFont = True
        StyleFormatCondition3.Appearance.Options.UseForeColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.colComplete
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = -1
        Me.GridViewWOs.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition3})
        Me.GridViewWOs.GridControl = Me.GridWOs
        Me.GridViewWOs.Name = "GridViewWOs"
        Me.GridViewWOs.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewWOs.OptionsBehavior.Editable = False
        Me.GridViewWOs.OptionsCustomization.AllowFilter = False
        Me.GridViewWOs.OptionsPrint.ExpandAllDetails = True
        Me.GridViewWOs.OptionsPrint.PrintPreview = True
        Me.GridViewWOs.OptionsView.AutoCalcPreviewLineCount = True
        Me.GridViewWOs.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewWOs.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewWOs.OptionsView.ShowAutoFilterRow = True
        Me.GridViewWOs.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewWOs.OptionsView.ShowGroupedColumns = True
        Me.GridViewWOs.OptionsView.ShowIndicator = False
        Me.GridViewWOs.OptionsView.ShowPreview = True
        Me.GridViewWOs.PreviewFieldName = "Comments"
        Me.GridViewWOs.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn5, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Property"
        Me.GridColumn2.FieldName = "MCPropertyName"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Task"
        Me.GridColumn7.FieldName = "Name"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Date"
        Me.GridColumn5.FieldName = "DateFrom"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.btnPrintWorksOrders)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl4.Location = New System.Drawing.Point(0, 568)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(990, 30)
        Me.PanelControl4.TabIndex = 2
        '
        'btnPrintWorksOrders
        '
        Me.btnPrintWorksOrders.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrintWorksOrders.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintWorksOrders.Location = New System.Drawing.Point(920, 0)
        Me.btnPrintWorksOrders.Name = "btnPrintWorksOrders"
        Me.btnPrintWorksOrders.Size = New System.Drawing.Size(70, 30)
        Me.btnPrintWorksOrders.TabIndex = 3
        Me.btnPrintWorksOrders.Text = "Print"
        '
        'Contacts
        '
        Me.Contacts.Controls.Add(Me.GridMCContacts)
        Me.Contacts.Controls.Add(Me.PanelControl5)
        Me.Contacts.Image = My.Resources.Resources.navSpeakingAssistant16
        Me.Contacts.Name = "Contacts"
        Me.Contacts.Size = New System.Drawing.Size(990, 598)
        Me.Contacts.Text = "Contacts"
        '
        'GridMCContacts
        '
        Me.GridMCContacts.DataSource = Me.BSContacts
        Me.GridMCContacts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMCContacts.Location = New System.Drawing.Point(0, 0)
        Me.GridMCContacts.MainView = Me.GridViewMCContacts
        Me.GridMCContacts.MenuManager = Me.RibbonControl
        Me.GridMCContacts.Name = "GridMCContacts"
        Me.GridMCContacts.Size = New System.Drawing.Size(990, 566)
        Me.GridMCContacts.TabIndex = 4
        Me.GridMCContacts.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMCContacts})
        '
        'GridViewMCContacts
        '
        Me.GridViewMCContacts.CardCaptionFormat = "{3}"
        Me.GridViewMCContacts.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFirstName, Me.colLastName, Me.colCompanyName, Me.colFileAs, Me.colEmailAddress, Me.colWebsite, Me.colTelephone1, Me.colCategoryName, Me.colSubCategoryName})
        Me.GridViewMCContacts.FocusedCardTopFieldIndex = 0
        Me.GridViewMCContacts.GridControl = Me.GridMCContacts
        Me.GridViewMCContacts.Name = "GridViewMCContacts"
        Me.GridViewMCContacts.OptionsBehavior.Editable = False
        Me.GridViewMCContacts.OptionsView.ShowEmptyFields = False
        Me.GridViewMCContacts.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewMCContacts.OptionsView.ShowQuickCustomizeButton = False
        Me.GridViewMCContacts.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colFileAs, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridViewMCContacts.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        '
        'colFirstName
        '
        Me.colFirstName.FieldName = "FirstName"
        Me.colFirstName.Name = "colFirstName"
        Me.colFirstName.OptionsColumn.AllowFocus = False
        Me.colFirstName.Visible = True
        Me.colFirstName.VisibleIndex = 0
        '
        'colLastName
        '
        Me.colLastName.FieldName = "LastName"
        Me.colLastName.Name = "colLastName"
        Me.colLastName.OptionsColumn.AllowFocus = False
        Me.colLastName.Visible = True
        Me.colLastName.VisibleIndex = 1
        '
        'colCompanyName
        '
        Me.colCompanyName.FieldName = "CompanyName"
        Me.colCompanyName.Name = "colCompanyName"
        Me.colCompanyName.OptionsColumn.AllowFocus = False
        Me.colCompanyName.Visible = True
        Me.colCompanyName.VisibleIndex = 2
        '
        'colFileAs
        '
        Me.colFileAs.FieldName = "FileAs"
        Me.colFileAs.Name = "colFileAs"
        Me.colFileAs.OptionsColumn.AllowFocus = False
        Me.colFileAs.Visible = True
        Me.colFileAs.VisibleIndex = 3
        '
        'colEmailAddress
        '
        Me.colEmailAddress.FieldName = "EmailAddress"
        Me.colEmailAddress.Name = "colEmailAddress"
        Me.colEmailAddress.OptionsColumn.AllowFocus = False
        Me.colEmailAddress.Visible = True
        Me.colEmailAddress.VisibleIndex = 4
        '
        'colWebsite
        '
        Me.colWebsite.FieldName = "Website"
        Me.colWebsite.Name = "colWebsite"
        Me.colWebsite.OptionsColumn.AllowFocus = False
        Me.colWebsite.Visible = True
        Me.colWebsite.VisibleIndex = 5
        '
        'colTelephone1
        '
        Me.colTelephone1.Caption = "Telephone"
        Me.colTelephone1.FieldName = "Telephone1"
        Me.colTelephone1.Name = "colTelephone1"
        Me.colTelephone1.OptionsColumn.AllowFocus = False
        Me.colTelephone1.Visible = True
        Me.colTelephone1.VisibleIndex = 6
        '
        'colCategoryName
        '
        Me.colCategoryName.Caption = "Category"
        Me.colCategoryName.FieldName = "CategoryName"
        Me.colCategoryName.Name = "colCategoryName"
        Me.colCategoryName.OptionsColumn.AllowFocus = False
        Me.colCategoryName.Visible = True
        Me.colCategoryName.VisibleIndex = 7
        '
        'colSubCategoryName
        '
        Me.colSubCategoryName.Caption = "Sub Category"
        Me.colSubCategoryName.FieldName = "SubCategoryName"
        Me.colSubCategoryName.Name = "colSubCategoryName"
        Me.colSubCategoryName.OptionsColumn.AllowFocus = False
        Me.colSubCategoryName.Visible = True
        Me.colSubCategoryName.VisibleIndex = 8
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.btnPrintContacts)
        Me.PanelControl5.Controls.Add(Me.LabelControl8)
        Me.PanelControl5.Controls.Add(Me.txtFilter)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl5.Location = New System.Drawing.Point(0, 566)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(990, 32)
        Me.PanelControl5.TabIndex = 3
        '
        'btnPrintContacts
        '
        Me.btnPrintContacts.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrintContacts.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintContacts.Location = New System.Drawing.Point(920, 0)
        Me.btnPrintContacts.Name = "btnPrintContacts"
        Me.btnPrintContacts.Size = New System.Drawing.Size(70, 32)
        Me.btnPrintContacts.TabIndex = 4
        Me.btnPrintContacts.Text = "Print"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(9, 10)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl8.TabIndex = 1
        Me.LabelControl8.Text = "Filter"
        '
        'txtFilter
        '
        Me.txtFilter.Location = New System.Drawing.Point(39, 6)
        Me.txtFilter.MenuManager = Me.RibbonControl
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(198, 20)
        Me.txtFilter.TabIndex = 0
        '
        'Schedule
        '
        Me.Schedule.Controls.Add(Me.sc1)
        Me.Schedule.Controls.Add(Me.PanelControl1)
        Me.Schedule.Controls.Add(Me.DateNavigator1)
        Me.Schedule.Controls.Add(Me.BarDockControl1)
        Me.Schedule.Image = My.Resources.Resources.navMcBookingShedule16
        Me.Schedule.Name = "Schedule"
        Me.Schedule.Size = New System.Drawing.Size(990, 598)
        Me.Schedule.Text = "Schedule"
        '
        'sc1
        '
        Me.sc1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Timeline
        Me.sc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sc1.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.Resource
        Me.sc1.LimitInterval.Duration = LimitIntervalDurationSpan
        Me.sc1.LimitInterval.Start = LimitIntervalStartValue
        Me.sc1.Location = New System.Drawing.Point(0, 0)
        Me.sc1.MenuManager = Me.RibbonControl
        Me.sc1.Name = "sc1"
        Me.sc1.OptionsBehavior.RecurrentAppointmentDeleteAction = DevExpress.XtraScheduler.RecurrentAppointmentAction.Occurrence
        Me.sc1.OptionsBehavior.SelectOnRightClick = True
        Me.sc1.OptionsCustomization.AllowAppointmentCopy = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowAppointmentCreate = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowAppointmentDelete = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowAppointmentDrag = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowAppointmentDragBetweenResources = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowAppointmentEdit = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowAppointmentMultiSelect = False
        Me.sc1.OptionsCustomization.AllowAppointmentResize = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsCustomization.AllowDisplayAppointmentForm = DevExpress.XtraScheduler.AllowDisplayAppointmentForm.Never
        Me.sc1.OptionsCustomization.AllowInplaceEditor = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.sc1.OptionsPrint.PrintStyle = DevExpress.XtraScheduler.Printing.SchedulerPrintStyleKind.Weekly
        Me.sc1.OptionsView.NavigationButtons.NextCaption = "Next"
        Me.sc1.OptionsView.NavigationButtons.PrevCaption = "Previous"
        Me.sc1.OptionsView.ResourceHeaders.RotateCaption = False
        MonthlyPrintStyle1.ResourceOptions.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.Resource
        MonthlyPrintStyle1.ResourceOptions.PrintAllResourcesOnOnePage = False
        MonthlyPrintStyle1.ResourceOptions.ResourcesPerPage = 20
        Me.sc1.PrintStyles.Add(DailyPrintStyle2)
        Me.sc1.PrintStyles.Add(WeeklyPrintStyle2)
        Me.sc1.PrintStyles.Add(MonthlyPrintStyle1)
        Me.sc1.PrintStyles.Add(TriFoldPrintStyle1)
        Me.sc1.PrintStyles.Add(CalendarDetailsPrintStyle1)
        Me.sc1.PrintStyles.Add(MemoPrintStyle1)
        Me.sc1.ResourceNavigator.Buttons.Append.Enabled = False
        Me.sc1.ResourceNavigator.Buttons.Append.Visible = False
        Me.sc1.ResourceNavigator.Buttons.Remove.Enabled = False
        Me.sc1.ResourceNavigator.Buttons.Remove.Visible = False
        Me.sc1.Size = New System.Drawing.Size(820, 550)
        Me.sc1.Start = New Date(2009, 7, 1, 0, 0, 0, 0)
        Me.sc1.Storage = Me.SS1
        Me.sc1.TabIndex = 3
        Me.sc1.Text = "SchedulerControl1"
        Me.sc1.Views.DayView.AppointmentDisplayOptions.SnapToCellsMode = DevExpress.XtraScheduler.AppointmentSnapToCellsMode.Never
        Me.sc1.Views.DayView.DayCount = 7
        Me.sc1.Views.DayView.ResourcesPerPage = 5
        Me.sc1.Views.DayView.TimeRulers.Add(TimeRuler2)
        Me.sc1.Views.DayView.TimeScale = System.TimeSpan.Parse("01:00:00")
        Me.sc1.Views.DayView.TimeSlots.Add(TimeSlot3)
        Me.sc1.Views.MonthView.CompressWeekend = False
        Me.sc1.Views.MonthView.ResourcesPerPage = 2
        Me.sc1.Views.TimelineView.Appearance.HeaderCaption.Options.UseTextOptions = True
        Me.sc1.Views.TimelineView.Appearance.HeaderCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.sc1.Views.TimelineView.Appearance.ResourceHeaderCaption.Options.UseTextOptions = True
        Me.sc1.Views.TimelineView.Appearance.ResourceHeaderCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.sc1.Views.TimelineView.AppointmentDisplayOptions.AppointmentHeight = 20
        Me.sc1.Views.TimelineView.AppointmentDisplayOptions.ContinueArrowDisplayType = DevExpress.XtraScheduler.AppointmentContinueArrowDisplayType.Auto
        Me.sc1.Views.TimelineView.AppointmentDisplayOptions.EndTimeVisibility = DevExpress.XtraScheduler.AppointmentTimeVisibility.Never
        Me.sc1.Views.TimelineView.AppointmentDisplayOptions.ShowRecurrence = False
        Me.sc1.Views.TimelineView.AppointmentDisplayOptions.ShowReminder = False
        Me.sc1.Views.TimelineView.AppointmentDisplayOptions.SnapToCellsMode = DevExpress.XtraScheduler.AppointmentSnapToCellsMode.Never
        Me.sc1.Views.TimelineView.AppointmentDisplayOptions.StartTimeVisibility = DevExpress.XtraScheduler.AppointmentTimeVisibility.Never
        Me.sc1.Views.TimelineView.GroupSeparatorWidth = 1
        Me.sc1.Views.TimelineView.NavigationButtonVisibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Never
        Me.sc1.Views.TimelineView.ResourcesPerPage = 15
        Scale9.Enabled = False
        Scale8.Enabled = False
        Scale7.DisplayFormat = "MMMM yyyy"
        Scale6.DisplayFormat = "dd MMM yy"
        Scale6.Enabled = False
        Scale5.DisplayFormat = "dd"
        Scale5.Width = 22
        Scale4.Enabled = False
        Scale3.Enabled = False
        Me.sc1.Views.TimelineView.Scales.AddRange(New DevExpress.XtraScheduler.TimeScale() {Scale9, Scale8, Scale7, Scale6, Scale5, Scale4, Scale3})
        Me.sc1.Views.TimelineView.SelectionBar.Height = 5
        Me.sc1.Views.TimelineView.SelectionBar.Visible = False
        Me.sc1.Views.TimelineView.ShowMoreButtons = False
        Me.sc1.Views.TimelineView.TimelineScrollBarVisible = True
        Me.sc1.Views.TimelineView.WorkTime.End = System.TimeSpan.Parse("23:59:59")
        Me.sc1.Views.TimelineView.WorkTime.Start = System.TimeSpan.Parse("00:00:00")
        Me.sc1.Views.WeekView.ResourcesPerPage = 2
        Me.sc1.Views.WorkWeekView.Enabled = False
        Me.sc1.Views.WorkWeekView.TimeRulers.Add(TimeRuler1)
        '
        'SS1
        '
        Me.SS1.Appointments.DataSource = Me.BSAppointments
        Me.SS1.Appointments.DateSaving = DevExpress.XtraScheduler.DateSavingType.RoundToStartOfDay
        Me.SS1.Appointments.Labels.AddRange(New DevExpress.XtraScheduler.AppointmentLabel() {New DevExpress.XtraScheduler.AppointmentLabel(System.Drawing.SystemColors.Window, "None", "&None"), New DevExpress.XtraScheduler.AppointmentLabel(System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(255, Byte), Integer)), "Business", "&Business"), New DevExpress.XtraScheduler.AppointmentLabel(System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(156, Byte), Integer)), "Personal", "&Personal"), New DevExpress.XtraScheduler.AppointmentLabel(System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(199, Byte), Integer)), "Vacation", "&Vacation"), New DevExpress.XtraScheduler.AppointmentLabel(System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(147, Byte), Integer)), "Must Attend", "Must &Attend"), New DevExpress.XtraScheduler.AppointmentLabel(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(255, Byte), Integer)), "Travel Required", "&Travel Required"), New DevExpress.XtraScheduler.AppointmentLabel(System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(152, Byte), Integer)), "Needs Preparation", "&Needs Preparation"), New DevExpress.XtraScheduler.AppointmentLabel(System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer)), "Birthday", "&Birthday"), New DevExpress.XtraScheduler.AppointmentLabel(System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(223, Byte), Integer)), "Anniversary", "&Anniversary"), New DevExpress.XtraScheduler.AppointmentLabel(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(165, Byte), Integer)), "Phone Call", "Phone &Call")})
        Me.SS1.Appointments.Mappings.AllDay = "AllDay"
        Me.SS1.Appointments.Mappings.Description = "Description"
        Me.SS1.Appointments.Mappings.End = "EndDate"
        Me.SS1.Appointments.Mappings.Label = "Label"
        Me.SS1.Appointments.Mappings.Location = "Location"
        Me.SS1.Appointments.Mappings.RecurrenceInfo = "RecurrenceInfo"
        Me.SS1.Appointments.Mappings.ReminderInfo = "ReminderInfo"
        Me.SS1.Appointments.Mappings.ResourceId = "ResourceID"
        Me.SS1.Appointments.Mappings.Start = "StartDate"
        Me.SS1.Appointments.Mappings.Status = "Status"
        Me.SS1.Appointments.Mappings.Subject = "Subject"
        Me.SS1.Appointments.Mappings.Type = "Type"
        Me.SS1.RemindersCheckInterval = 60000
        Me.SS1.Resources.DataSource = Me.BSResources
        Me.SS1.Resources.Mappings.Caption = "MCPropertyName"
        Me.SS1.Resources.Mappings.Id = "PropertyID"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.RadioGroup1)
        Me.PanelControl1.Controls.Add(Me.lblPropertiesPerPage)
        Me.PanelControl1.Controls.Add(Me.TrackerRescourcesPerPage)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 550)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(820, 48)
        Me.PanelControl1.TabIndex = 8
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(387, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl1.TabIndex = 13
        Me.LabelControl1.Text = "View"
        '
        'RadioGroup1
        '
        Me.RadioGroup1.EditValue = "Timeline"
        Me.RadioGroup1.Location = New System.Drawing.Point(415, 9)
        Me.RadioGroup1.MenuManager = Me.RibbonControl
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Month", "Month"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Timeline", "Timeline"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Week", "Week"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Day", "Day")})
        Me.RadioGroup1.Size = New System.Drawing.Size(275, 29)
        Me.RadioGroup1.TabIndex = 12
        '
        'lblPropertiesPerPage
        '
        Me.lblPropertiesPerPage.Location = New System.Drawing.Point(8, 16)
        Me.lblPropertiesPerPage.Name = "lblPropertiesPerPage"
        Me.lblPropertiesPerPage.Size = New System.Drawing.Size(95, 13)
        Me.lblPropertiesPerPage.TabIndex = 11
        Me.lblPropertiesPerPage.Text = "Properties per Page"
        '
        'TrackerRescourcesPerPage
        '
        Me.TrackerRescourcesPerPage.EditValue = 15
        Me.TrackerRescourcesPerPage.Location = New System.Drawing.Point(121, 9)
        Me.TrackerRescourcesPerPage.Name = "TrackerRescourcesPerPage"
        Me.TrackerRescourcesPerPage.Properties.Maximum = 30
        Me.TrackerRescourcesPerPage.Properties.Minimum = 5
        Me.TrackerRescourcesPerPage.Size = New System.Drawing.Size(147, 45)
        Me.TrackerRescourcesPerPage.TabIndex = 10
        Me.TrackerRescourcesPerPage.Value = 15
        '
        'DateNavigator1
        '
        Me.DateNavigator1.Dock = System.Windows.Forms.DockStyle.Right
        Me.DateNavigator1.HotDate = New Nullable(Of Date)
        Me.DateNavigator1.Location = New System.Drawing.Point(820, 0)
        Me.DateNavigator1.Name = "DateNavigator1"
        Me.DateNavigator1.SchedulerControl = Me.sc1
        Me.DateNavigator1.ShowWeekNumbers = False
        Me.DateNavigator1.Size = New System.Drawing.Size(170, 598)
        Me.DateNavigator1.TabIndex = 7
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(0, 0)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Money Twins"
        '
        'ViewNavigatorZoomOutItem1
        '
        Me.ViewNavigatorZoomOutItem1.Caption = "Zoom Out"
        Me.ViewNavigatorZoomOutItem1.Glyph = CType(resources.GetObject("ViewNavigatorZoomOutItem1.Glyph"), System.Drawing.Image)
        Me.ViewNavigatorZoomOutItem1.GroupIndex = 1
        Me.ViewNavigatorZoomOutItem1.Id = 4
        Me.ViewNavigatorZoomOutItem1.LargeGlyph = CType(resources.GetObject("ViewNavigatorZoomOutItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewNavigatorZoomOutItem1.Name = "ViewNavigatorZoomOutItem1"
        ToolTipTitleItem7.Text = "Zoom Out (Ctrl+Subtract)"
        ToolTipItem7.Text = "Performs scaling down to display a broader look of the View."
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem7)
        Me.ViewNavigatorZoomOutItem1.SuperTip = SuperToolTip4
        '
        'ViewNavigatorZoomInItem1
        '
        Me.ViewNavigatorZoomInItem1.Caption = "Zoom In"
        Me.ViewNavigatorZoomInItem1.Glyph = CType(resources.GetObject("ViewNavigatorZoomInItem1.Glyph"), System.Drawing.Image)
        Me.ViewNavigatorZoomInItem1.GroupIndex = 1
        Me.ViewNavigatorZoomInItem1.Id = 3
        Me.ViewNavigatorZoomInItem1.LargeGlyph = CType(resources.GetObject("ViewNavigatorZoomInItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewNavigatorZoomInItem1.Name = "ViewNavigatorZoomInItem1"
        ToolTipTitleItem8.Text = "Zoom In (Ctrl+Add)"
        ToolTipItem8.Text = "Performs scaling up to display content in more detail."
        SuperToolTip5.Items.Add(ToolTipTitleItem8)
        SuperToolTip5.Items.Add(ToolTipItem8)
        Me.ViewNavigatorZoomInItem1.SuperTip = SuperToolTip5
        '
        'ViewNavigatorTodayItem1
        '
        Me.ViewNavigatorTodayItem1.Caption = ""
        Me.ViewNavigatorTodayItem1.Glyph = CType(resources.GetObject("ViewNavigatorTodayItem1.Glyph"), System.Drawing.Image)
        Me.ViewNavigatorTodayItem1.GroupIndex = 1
        Me.ViewNavigatorTodayItem1.Id = 2
        Me.ViewNavigatorTodayItem1.LargeGlyph = CType(resources.GetObject("ViewNavigatorTodayItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewNavigatorTodayItem1.Name = "ViewNavigatorTodayItem1"
        ToolTipTitleItem9.Text = "Today"
        ToolTipItem9.Text = "Changes the date displayed in the current view to the current date."
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        SuperToolTip6.Items.Add(ToolTipItem9)
        Me.ViewNavigatorTodayItem1.SuperTip = SuperToolTip6
        '
        'ViewNavigatorForwardItem1
        '
        Me.ViewNavigatorForwardItem1.Caption = "Forward"
        Me.ViewNavigatorForwardItem1.Glyph = CType(resources.GetObject("ViewNavigatorForwardItem1.Glyph"), System.Drawing.Image)
        Me.ViewNavigatorForwardItem1.GroupIndex = 1
        Me.ViewNavigatorForwardItem1.Id = 1
        Me.ViewNavigatorForwardItem1.LargeGlyph = CType(resources.GetObject("ViewNavigatorForwardItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewNavigatorForwardItem1.Name = "ViewNavigatorForwardItem1"
        ToolTipTitleItem10.Text = "Forward"
        ToolTipItem10.Text = "Advances forward in time as suggested by the current view."
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem10)
        Me.ViewNavigatorForwardItem1.SuperTip = SuperToolTip7
        '
        'ViewNavigatorBackwardItem1
        '
        Me.ViewNavigatorBackwardItem1.Caption = "Backward"
        Me.ViewNavigatorBackwardItem1.Glyph = CType(resources.GetObject("ViewNavigatorBackwardItem1.Glyph"), System.Drawing.Image)
        Me.ViewNavigatorBackwardItem1.GroupIndex = 1
        Me.ViewNavigatorBackwardItem1.Id = 0
        Me.ViewNavigatorBackwardItem1.LargeGlyph = CType(resources.GetObject("ViewNavigatorBackwardItem1.LargeGlyph"), System.Drawing.Image)
        Me.ViewNavigatorBackwardItem1.Name = "ViewNavigatorBackwardItem1"
        ToolTipTitleItem11.Text = "Backward"
        ToolTipItem11.Text = "Steps back in time as suggested by the current view."
        SuperToolTip8.Items.Add(ToolTipTitleItem11)
        SuperToolTip8.Items.Add(ToolTipItem11)
        Me.ViewNavigatorBackwardItem1.SuperTip = SuperToolTip8
        '
        'frmCylavioViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 699)
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1000, 700)
        Me.Name = "frmCylavioViewer"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Cylavio Offline Data Viewer"
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.Owners.ResumeLayout(False)
        CType(Me.GridOwners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSUsers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardViewOwners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.txtFilterOwners.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Properties.ResumeLayout(False)
        CType(Me.GridProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.Bookings.ResumeLayout(False)
        CType(Me.GridBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.radShowBookings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Cleans.ResumeLayout(False)
        CType(Me.GridCleans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSCleans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCleans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.WorksOrders.ResumeLayout(False)
        CType(Me.GridWOs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSWorksOrders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewWOs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.Contacts.ResumeLayout(False)
        CType(Me.GridMCContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMCContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.txtFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Schedule.ResumeLayout(False)
        CType(Me.sc1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSAppointments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSResources, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackerRescourcesPerPage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackerRescourcesPerPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ClientPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BSUsers As System.Windows.Forms.BindingSource
    Friend WithEvents BSProperties As System.Windows.Forms.BindingSource
    Friend WithEvents BSBookings As System.Windows.Forms.BindingSource
    Friend WithEvents BSContacts As System.Windows.Forms.BindingSource
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents Owners As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Properties As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Contacts As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridProperties As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewProperties As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMCPropertyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertyAddress1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTelephone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Bookings As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Cleans As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents WorksOrders As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridBookings As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewBookings As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateFrom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colDateTo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPoolHeat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents colBookingRequirements As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents radShowBookings As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridCleans As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCleans As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProperty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCleaner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGuestName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BSCleans As System.Windows.Forms.BindingSource
    Friend WithEvents BSWorksOrders As System.Windows.Forms.BindingSource
    Friend WithEvents GridWOs As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewWOs As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colComplete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridMCContacts As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMCContacts As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents colFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCompanyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFileAs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmailAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWebsite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTelephone1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCategoryName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubCategoryName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFilter As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintBookings As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintCleans As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintWorksOrders As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintContacts As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridOwners As DevExpress.XtraGrid.GridControl
    Friend WithEvents CardViewOwners As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents colFullName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAddress1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAddress2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colState As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCountry As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZipCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colITIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnPrintOwners As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFilterOwners As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Schedule As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BSAppointments As System.Windows.Forms.BindingSource
    Friend WithEvents BSResources As System.Windows.Forms.BindingSource
    Friend WithEvents SS1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents sc1 As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents DateNavigator1 As DevExpress.XtraScheduler.DateNavigator
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPropertiesPerPage As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TrackerRescourcesPerPage As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents ViewNavigatorZoomOutItem1 As DevExpress.XtraScheduler.UI.ViewNavigatorZoomOutItem
    Friend WithEvents ViewNavigatorZoomInItem1 As DevExpress.XtraScheduler.UI.ViewNavigatorZoomInItem
    Friend WithEvents ViewNavigatorTodayItem1 As DevExpress.XtraScheduler.UI.ViewNavigatorTodayItem
    Friend WithEvents ViewNavigatorForwardItem1 As DevExpress.XtraScheduler.UI.ViewNavigatorForwardItem
    Friend WithEvents ViewNavigatorBackwardItem1 As DevExpress.XtraScheduler.UI.ViewNavigatorBackwardItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn

End Class
