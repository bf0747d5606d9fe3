Partial Class frmCylavio
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SplashScreenManager As DevExpress.XtraSplashScreen.SplashScreenManager = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(SplashScreen1), True, True)
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCylavio))
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusSelectedOwner = New DevExpress.XtraBars.BarStaticItem()
        Me.lblProgress = New DevExpress.XtraBars.BarStaticItem()
        Me.PBStatus = New DevExpress.XtraBars.BarEditItem()
        Me.PB1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarLinkContainerItem1 = New DevExpress.XtraBars.BarLinkContainerItem()
        Me.LiveWebPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPreviewMediaPlayer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonQuote = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonDashboard = New DevExpress.XtraBars.BarButtonItem()
        Me.barShowGettingStarted = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHideTopMenu = New DevExpress.XtraBars.BarButtonItem()
        Me.btnToggleNavigationMenu = New DevExpress.XtraBars.BarButtonItem()
        Me.SkinChooser = New DevExpress.XtraBars.BarEditItem()
        Me.cmbSkin = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.lblPropertyCount = New DevExpress.XtraBars.BarStaticItem()
        Me.PropertyCount = New DevExpress.XtraBars.BarStaticItem()
        Me.btnQuickCurrencyConvert = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.PropertySelectorStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.AppControl = New DevExpress.XtraBars.PopupControlContainer()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.HyperLinkEdit1 = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.pnlToolBar = New DevExpress.XtraEditors.PanelControl()
        Me.lblCurrentPage = New DevExpress.XtraEditors.LabelControl()
        Me.pnlCurrentProperty = New System.Windows.Forms.Panel()
        Me.btnViewDetailsWebPage = New DevExpress.XtraEditors.SimpleButton()
        Me.lblAddProperty = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnDeleteProperty = New System.Windows.Forms.Button()
        Me.PL = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.BSPropertyList = New System.Windows.Forms.BindingSource()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PLView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colOwner = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProperty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBookingsOnly = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnAddProperty = New System.Windows.Forms.Button()
        Me.btnSaveAll = New DevExpress.XtraEditors.SimpleButton()
        Me.DefaultToolTipController1 = New DevExpress.Utils.DefaultToolTipController()
        Me.pnlSpacerLeft = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlPanels = New DevExpress.XtraEditors.PanelControl()
        Me.pnlTopMenu = New DevExpress.XtraEditors.PanelControl()
        Me.pnlTopGraduation = New DevExpress.XtraEditors.PanelControl()
        Me.PanelTopSpacer = New DevExpress.XtraEditors.PanelControl()
        Me.btnConceptLabs = New DevExpress.XtraEditors.SimpleButton()
        Me.btnWelcomeCenter = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEdit3 = New DevExpress.XtraEditors.PictureEdit()
        Me.picTopLogo = New System.Windows.Forms.PictureBox()
        Me.btnUserAccount = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQuotesManager = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBookingsManager = New DevExpress.XtraEditors.SimpleButton()
        Me.btnManagementCompany = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPropertyDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.btnWebsiteEditor = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlToolBarRightSpacer = New DevExpress.XtraEditors.PanelControl()
        Me.webHints = New System.Windows.Forms.WebBrowser()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.GridSelectProperty = New DevExpress.XtraGrid.GridControl()
        Me.GridViewSelectProperty = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PropertySelector_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PropertySelector_ownername = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PropertySelector_PropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.hideContainerRight = New DevExpress.XtraBars.Docking.AutoHideContainer()
        Me.DockSelectProperty = New DevExpress.XtraBars.Docking.DockPanel()
        Me.dpNotifications = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer1 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.pnlNotifications = New PanelNotifications()
        Me.Nav = New DevExpress.XtraNavBar.NavBarControl()
        Me.navGroupUserAccount = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navLogOn = New DevExpress.XtraNavBar.NavBarItem()
        Me.navCreateUser = New DevExpress.XtraNavBar.NavBarItem()
        Me.navEditAccount = New DevExpress.XtraNavBar.NavBarItem()
        Me.navOverview = New DevExpress.XtraNavBar.NavBarItem()
        Me.navUpgrade = New DevExpress.XtraNavBar.NavBarItem()
        Me.navIP = New DevExpress.XtraNavBar.NavBarItem()
        Me.navCreditCardDetails = New DevExpress.XtraNavBar.NavBarItem()
        Me.navAnnouncements = New DevExpress.XtraNavBar.NavBarItem()
        Me.navinfoChannel = New DevExpress.XtraNavBar.NavBarItem()
        Me.navPropertyMap = New DevExpress.XtraNavBar.NavBarItem()
        Me.navBarSecureTrack = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navAccessControl = New DevExpress.XtraNavBar.NavBarItem()
        Me.navUserChangeTracking = New DevExpress.XtraNavBar.NavBarItem()
        Me.navAboutSecureTrack = New DevExpress.XtraNavBar.NavBarItem()
        Me.navPropertyDetailsMenu = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navPropertyAddress = New DevExpress.XtraNavBar.NavBarItem()
        Me.navBedsBathsSize = New DevExpress.XtraNavBar.NavBarItem()
        Me.navWorksOrder = New DevExpress.XtraNavBar.NavBarItem()
        Me.navOwnerEscrow = New DevExpress.XtraNavBar.NavBarItem()
        Me.navOwnerinventory = New DevExpress.XtraNavBar.NavBarItem()
        Me.navUploadedImages = New DevExpress.XtraNavBar.NavBarItem()
        Me.navWebsiteSettings = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navWebThemes = New DevExpress.XtraNavBar.NavBarItem()
        Me.navWebTopParagraph = New DevExpress.XtraNavBar.NavBarItem()
        Me.navWebBottomParagraph = New DevExpress.XtraNavBar.NavBarItem()
        Me.navWebMCServices = New DevExpress.XtraNavBar.NavBarItem()
        Me.navWebContactForm = New DevExpress.XtraNavBar.NavBarItem()
        Me.navTestimonials = New DevExpress.XtraNavBar.NavBarItem()
        Me.navEditWebPages = New DevExpress.XtraNavBar.NavBarItem()
        Me.navWebMetaTags = New DevExpress.XtraNavBar.NavBarItem()
        Me.navWebDomainName = New DevExpress.XtraNavBar.NavBarItem()
        Me.navGeneralWebSettings = New DevExpress.XtraNavBar.NavBarItem()
        Me.navimageLibrary = New DevExpress.XtraNavBar.NavBarItem()
        Me.navSpeakingAssistant = New DevExpress.XtraNavBar.NavBarItem()
        Me.navGoogle = New DevExpress.XtraNavBar.NavBarItem()
        Me.navViewEnquiries = New DevExpress.XtraNavBar.NavBarItem()
        Me.navSortProperties = New DevExpress.XtraNavBar.NavBarItem()
        Me.navPropertyWebDetails = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navDescriptions = New DevExpress.XtraNavBar.NavBarItem()
        Me.navimageGallery = New DevExpress.XtraNavBar.NavBarItem()
        Me.navWebPropertyDisplayOptions = New DevExpress.XtraNavBar.NavBarItem()
        Me.navMediaPlayerSettings = New DevExpress.XtraNavBar.NavBarItem()
        Me.nav360 = New DevExpress.XtraNavBar.NavBarItem()
        Me.navEmbedHTML = New DevExpress.XtraNavBar.NavBarItem()
        Me.navBookings = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navHideCancelled = New DevExpress.XtraNavBar.NavBarItem()
        Me.navShowCancelled = New DevExpress.XtraNavBar.NavBarItem()
        Me.navQuoteSettings = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navQuote = New DevExpress.XtraNavBar.NavBarItem()
        Me.navGeneralQuoteSettings = New DevExpress.XtraNavBar.NavBarItem()
        Me.navEditRates = New DevExpress.XtraNavBar.NavBarItem()
        Me.navQuoteAdditions = New DevExpress.XtraNavBar.NavBarItem()
        Me.navSavedQuotes = New DevExpress.XtraNavBar.NavBarItem()
        Me.navManageProperties = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navDashBoard = New DevExpress.XtraNavBar.NavBarItem()
        Me.navManageOwners = New DevExpress.XtraNavBar.NavBarItem()
        Me.navFutureBookings = New DevExpress.XtraNavBar.NavBarItem()
        Me.navBookingsList = New DevExpress.XtraNavBar.NavBarItem()
        Me.navCleaningSchedule = New DevExpress.XtraNavBar.NavBarItem()
        Me.navTaxReports = New DevExpress.XtraNavBar.NavBarItem()
        Me.navMCinventory = New DevExpress.XtraNavBar.NavBarItem()
        Me.navContacts = New DevExpress.XtraNavBar.NavBarItem()
        Me.navCreditCard = New DevExpress.XtraNavBar.NavBarItem()
        Me.navBalanceDueReminders = New DevExpress.XtraNavBar.NavBarItem()
        Me.navMCPropertyDetails = New DevExpress.XtraNavBar.NavBarItem()
        Me.navWorksOrdering = New DevExpress.XtraNavBar.NavBarItem()
        Me.navinvoices = New DevExpress.XtraNavBar.NavBarItem()
        Me.navMCSettings = New DevExpress.XtraNavBar.NavBarItem()
        Me.navCustomReports = New DevExpress.XtraNavBar.NavBarItem()
        Me.navBackup = New DevExpress.XtraNavBar.NavBarItem()
        Me.navTemplates = New DevExpress.XtraNavBar.NavBarItem()
        Me.navBookingAgents = New DevExpress.XtraNavBar.NavBarItem()
        Me.navCRS = New DevExpress.XtraNavBar.NavBarItem()
        Me.navAccountingModule = New DevExpress.XtraNavBar.NavBarItem()
        Me.navEscrow = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navEscrowAccounts = New DevExpress.XtraNavBar.NavBarItem()
        Me.navEscrowRecurring = New DevExpress.XtraNavBar.NavBarItem()
        Me.navCleansEscrow = New DevExpress.XtraNavBar.NavBarItem()
        Me.navSetMonthEnd = New DevExpress.XtraNavBar.NavBarItem()
        Me.navBrochureContactForm = New DevExpress.XtraNavBar.NavBarItem()
        Me.navWebLivePreview = New DevExpress.XtraNavBar.NavBarItem()
        Me.navLiveBrochurePreview = New DevExpress.XtraNavBar.NavBarItem()
        Me.BSProperty = New System.Windows.Forms.BindingSource()
        Me.tt1 = New System.Windows.Forms.ToolTip()
        Me.CylavioLookAndFeel = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        Me.Error1 = New System.Windows.Forms.ErrorProvider()
        Me.altAlert = New DevExpress.XtraBars.Alerter.AlertControl()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        Me.SaveTimer = New System.Windows.Forms.Timer()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSkin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AppControl.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlToolBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlToolBar.SuspendLayout()
        Me.pnlCurrentProperty.SuspendLayout()
        CType(Me.PL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSPropertyList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSpacerLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlPanels, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTopMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopMenu.SuspendLayout()
        CType(Me.pnlTopGraduation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelTopSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTopLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlToolBarRightSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.GridSelectProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSelectProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hideContainerRight.SuspendLayout()
        Me.DockSelectProperty.SuspendLayout()
        Me.dpNotifications.SuspendLayout()
        Me.ControlContainer1.SuspendLayout()
        CType(Me.Nav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Error1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonText = Nothing
        Me.RibbonControl.ApplicationCaption = "Cylavio Property Manager"
        Me.RibbonControl.ApplicationIcon = My.Resources.Resources.navCylavioIcon32
        Me.RibbonControl.Controller = Me.BarAndDockingController1
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.BarCheckItem1, Me.StatusSelectedOwner, Me.lblProgress, Me.PBStatus, Me.BarStaticItem1, Me.BarLinkContainerItem1, Me.LiveWebPreview, Me.BarButtonPreviewMediaPlayer, Me.BarButtonQuote, Me.BarButtonDashboard, Me.barShowGettingStarted, Me.btnHideTopMenu, Me.btnToggleNavigationMenu, Me.SkinChooser, Me.lblPropertyCount, Me.PropertyCount, Me.btnQuickCurrencyConvert})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 22
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.PageHeaderItemLinks.Add(Me.btnToggleNavigationMenu)
        Me.RibbonControl.PageHeaderItemLinks.Add(Me.btnHideTopMenu)
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.PB1, Me.cmbSkin})
        Me.RibbonControl.ShowToolbarCustomizeItem = False
        Me.RibbonControl.Size = New System.Drawing.Size(1682, 54)
        Me.RibbonControl.StatusBar = Me.PropertySelectorStatusBar
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.LiveWebPreview)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.BarButtonPreviewMediaPlayer)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.BarButtonQuote)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.BarButtonDashboard)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.barShowGettingStarted)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.btnQuickCurrencyConvert)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl.TransparentEditors = True
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PropertiesBar.AllowLinkLighting = False
        Me.BarAndDockingController1.PropertiesBar.DefaultGlyphSize = New System.Drawing.Size(16, 16)
        Me.BarAndDockingController1.PropertiesBar.DefaultLargeGlyphSize = New System.Drawing.Size(32, 32)
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = "BarCheckItem1"
        Me.BarCheckItem1.Id = 1
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'StatusSelectedOwner
        '
        Me.StatusSelectedOwner.Caption = "Owner: <not yet selected>"
        Me.StatusSelectedOwner.Glyph = My.Resources.Resources.navUserAccount16
        Me.StatusSelectedOwner.Id = 3
        Me.StatusSelectedOwner.LargeGlyph = My.Resources.Resources.NavEditUser
        Me.StatusSelectedOwner.Name = "StatusSelectedOwner"
        Me.StatusSelectedOwner.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblProgress
        '
        Me.lblProgress.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblProgress.Caption = "-"
        Me.lblProgress.Id = 4
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'PBStatus
        '
        Me.PBStatus.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.PBStatus.Edit = Me.PB1
        Me.PBStatus.Id = 5
        Me.PBStatus.Name = "PBStatus"
        Me.PBStatus.Width = 100
        '
        'PB1
        '
        Me.PB1.Name = "PB1"
        Me.PB1.PercentView = False
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Id = 7
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarLinkContainerItem1
        '
        Me.BarLinkContainerItem1.Caption = "BarLinkContainerItem1"
        Me.BarLinkContainerItem1.Id = 8
        Me.BarLinkContainerItem1.Name = "BarLinkContainerItem1"
        '
        'LiveWebPreview
        '
        Me.LiveWebPreview.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.LiveWebPreview.Caption = "View Website"
        Me.LiveWebPreview.Description = "Website Preview"
        Me.LiveWebPreview.DropDownEnabled = False
        Me.LiveWebPreview.Glyph = My.Resources.Resources.navLiveViewWebSite16
        Me.LiveWebPreview.Hint = "View your website"
        Me.LiveWebPreview.Id = 10
        Me.LiveWebPreview.Name = "LiveWebPreview"
        '
        'BarButtonPreviewMediaPlayer
        '
        Me.BarButtonPreviewMediaPlayer.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonPreviewMediaPlayer.Caption = "View Media Player"
        Me.BarButtonPreviewMediaPlayer.Description = "Preview Media Player"
        Me.BarButtonPreviewMediaPlayer.Glyph = My.Resources.Resources.navLiveViewMediaPlayer16
        Me.BarButtonPreviewMediaPlayer.Hint = "View your media Player"
        Me.BarButtonPreviewMediaPlayer.Id = 12
        Me.BarButtonPreviewMediaPlayer.Name = "BarButtonPreviewMediaPlayer"
        '
        'BarButtonQuote
        '
        Me.BarButtonQuote.Caption = "Quote"
        Me.BarButtonQuote.Description = "Quote"
        Me.BarButtonQuote.Glyph = My.Resources.Resources.navQuote16
        Me.BarButtonQuote.Hint = "Run a rental quote"
        Me.BarButtonQuote.Id = 13
        Me.BarButtonQuote.Name = "BarButtonQuote"
        Me.BarButtonQuote.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonDashboard
        '
        Me.BarButtonDashboard.Caption = "Dashboard"
        Me.BarButtonDashboard.Glyph = My.Resources.Resources.navDashboard16
        Me.BarButtonDashboard.Hint = "Dashboard"
        Me.BarButtonDashboard.Id = 14
        Me.BarButtonDashboard.Name = "BarButtonDashboard"
        ToolTipTitleItem1.Text = "Dashboard"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "This page will display alerts and notifications of upcoming events, bookings and other useful information"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BarButtonDashboard.SuperTip = SuperToolTip1
        Me.BarButtonDashboard.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'barShowGettingStarted
        '
        Me.barShowGettingStarted.Caption = "Show Getting Started Page"
        Me.barShowGettingStarted.Id = 15
        Me.barShowGettingStarted.Name = "barShowGettingStarted"
        ToolTipTitleItem2.Text = "Show 'Getting Started' Help"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click here to show the initial help page to get started with Cylavio Property Manager"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.barShowGettingStarted.SuperTip = SuperToolTip2
        Me.barShowGettingStarted.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'btnHideTopMenu
        '
        Me.btnHideTopMenu.Caption = "Toggle Top Menu"
        Me.btnHideTopMenu.Description = "Toggle top menu visibility"
        Me.btnHideTopMenu.Glyph = My.Resources.Resources.navScreenDown16
        Me.btnHideTopMenu.Hint = "Toggle top menu visibility"
        Me.btnHideTopMenu.Id = 16
        Me.btnHideTopMenu.Name = "btnHideTopMenu"
        ToolTipTitleItem3.Text = "Toggle Top Menu"
        ToolTipItem3.LeftIndent = 6
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnHideTopMenu.SuperTip = SuperToolTip3
        '
        'btnToggleNavigationMenu
        '
        Me.btnToggleNavigationMenu.Caption = "Toggle Navigation Menu"
        Me.btnToggleNavigationMenu.Glyph = My.Resources.Resources.navScreenLeft16
        Me.btnToggleNavigationMenu.Id = 17
        Me.btnToggleNavigationMenu.Name = "btnToggleNavigationMenu"
        ToolTipTitleItem4.Text = "Toggle Navigation Menu"
        ToolTipItem4.LeftIndent = 6
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnToggleNavigationMenu.SuperTip = SuperToolTip4
        '
        'SkinChooser
        '
        Me.SkinChooser.Caption = "Skin"
        Me.SkinChooser.Edit = Me.cmbSkin
        Me.SkinChooser.EditValue = "Cylavio Default"
        Me.SkinChooser.Id = 18
        Me.SkinChooser.Name = "SkinChooser"
        Me.SkinChooser.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.SkinChooser.Width = 110
        '
        'cmbSkin
        '
        Me.cmbSkin.AutoHeight = False
        Me.cmbSkin.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSkin.DropDownRows = 15
        Me.cmbSkin.Items.AddRange(New Object() {"Black", "Blue", "Caramel", "Cylavio Default", "iMaginary", "Liquid Sky", "Modern", "The Asphalt World"})
        Me.cmbSkin.Name = "cmbSkin"
        Me.cmbSkin.Sorted = True
        Me.cmbSkin.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'lblPropertyCount
        '
        Me.lblPropertyCount.Caption = "Properties: -"
        Me.lblPropertyCount.Id = 19
        Me.lblPropertyCount.Name = "lblPropertyCount"
        Me.lblPropertyCount.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'PropertyCount
        '
        Me.PropertyCount.Caption = "Properties: "
        Me.PropertyCount.Id = 20
        Me.PropertyCount.Name = "PropertyCount"
        Me.PropertyCount.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnQuickCurrencyConvert
        '
        Me.btnQuickCurrencyConvert.Caption = "Convert Currency"
        Me.btnQuickCurrencyConvert.Glyph = My.Resources.Resources.IcoCurrencySymbol16px
        Me.btnQuickCurrencyConvert.Id = 21
        Me.btnQuickCurrencyConvert.Name = "btnQuickCurrencyConvert"
        Me.btnQuickCurrencyConvert.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.ItemLinks.Add(Me.StatusSelectedOwner)
        Me.RibbonStatusBar.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar.ItemLinks.Add(Me.lblProgress)
        Me.RibbonStatusBar.ItemLinks.Add(Me.SkinChooser)
        Me.RibbonStatusBar.ItemLinks.Add(Me.PBStatus)
        Me.RibbonStatusBar.ItemLinks.Add(Me.LiveWebPreview)
        Me.RibbonStatusBar.ItemLinks.Add(Me.BarButtonPreviewMediaPlayer)
        Me.RibbonStatusBar.ItemLinks.Add(Me.lblPropertyCount)
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 871)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(1682, 23)
        '
        'PropertySelectorStatusBar
        '
        Me.PropertySelectorStatusBar.ItemLinks.Add(Me.PropertyCount)
        Me.PropertySelectorStatusBar.Location = New System.Drawing.Point(0, 762)
        Me.PropertySelectorStatusBar.Name = "PropertySelectorStatusBar"
        Me.PropertySelectorStatusBar.Ribbon = Me.RibbonControl
        Me.PropertySelectorStatusBar.Size = New System.Drawing.Size(194, 23)
        '
        'AppControl
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.AppControl, DevExpress.Utils.DefaultBoolean.[Default])
        Me.AppControl.Appearance.BackColor = System.Drawing.Color.FromArgb(100, 196, 221, 241)
        Me.AppControl.Appearance.BackColor2 = System.Drawing.Color.FromArgb(154, 190, 234)
        Me.AppControl.Appearance.Options.UseBackColor = True
        Me.AppControl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.AppControl.Controls.Add(Me.PanelControl2)
        Me.AppControl.Location = New System.Drawing.Point(0, 0)
        Me.AppControl.LookAndFeel.SkinName = "Money Twins"
        Me.AppControl.LookAndFeel.UseDefaultLookAndFeel = False
        Me.AppControl.Name = "AppControl"
        Me.AppControl.Ribbon = Me.RibbonControl
        Me.AppControl.Size = New System.Drawing.Size(331, 218)
        Me.AppControl.TabIndex = 154
        Me.AppControl.Visible = False
        '
        'PanelControl2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.PanelControl2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(200, 255, 255, 255)
        Me.PanelControl2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(154, 190, 234)
        Me.PanelControl2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Controls.Add(Me.PictureEdit1)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.HyperLinkEdit1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(331, 218)
        Me.PanelControl2.TabIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(82, 137)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(133, 13)
        Me.LabelControl5.TabIndex = 3
        Me.LabelControl5.Text = "Some Flash animation here?"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.webIcon32x32
        Me.PictureEdit1.Location = New System.Drawing.Point(26, 24)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Size = New System.Drawing.Size(58, 54)
        Me.PictureEdit1.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(89, 34)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(160, 13)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = "Upgrade Cylavio Property Manager"
        '
        'HyperLinkEdit1
        '
        Me.HyperLinkEdit1.EditValue = "http://www.vendor.example"
        Me.HyperLinkEdit1.Location = New System.Drawing.Point(92, 54)
        Me.HyperLinkEdit1.Name = "HyperLinkEdit1"
        Me.HyperLinkEdit1.Size = New System.Drawing.Size(158, 20)
        Me.HyperLinkEdit1.TabIndex = 1
        '
        'pnlToolBar
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.pnlToolBar, DevExpress.Utils.DefaultBoolean.[Default])
        Me.pnlToolBar.Appearance.BackColor = System.Drawing.Color.LightBlue
        Me.pnlToolBar.Appearance.BackColor2 = System.Drawing.Color.PaleGreen
        Me.pnlToolBar.Appearance.BorderColor = System.Drawing.Color.Black
        Me.pnlToolBar.Appearance.ForeColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.pnlToolBar.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlToolBar.Appearance.Options.UseBackColor = True
        Me.pnlToolBar.Appearance.Options.UseBorderColor = True
        Me.pnlToolBar.Appearance.Options.UseForeColor = True
        Me.pnlToolBar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlToolBar.Controls.Add(Me.lblCurrentPage)
        Me.pnlToolBar.Controls.Add(Me.pnlCurrentProperty)
        Me.pnlToolBar.Controls.Add(Me.btnSaveAll)
        Me.pnlToolBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolBar.Location = New System.Drawing.Point(207, 142)
        Me.pnlToolBar.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlToolBar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlToolBar.Name = "pnlToolBar"
        Me.pnlToolBar.Size = New System.Drawing.Size(1453, 32)
        Me.pnlToolBar.TabIndex = 144
        '
        'lblCurrentPage
        '
        Me.lblCurrentPage.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblCurrentPage.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblCurrentPage.Appearance.Image = My.Resources.Resources.navUserAccount32
        Me.lblCurrentPage.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCurrentPage.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCurrentPage.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblCurrentPage.Location = New System.Drawing.Point(0, 0)
        Me.lblCurrentPage.Name = "lblCurrentPage"
        Me.lblCurrentPage.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblCurrentPage.Size = New System.Drawing.Size(382, 32)
        Me.lblCurrentPage.TabIndex = 66
        Me.lblCurrentPage.Text = "  Sign in"
        '
        'pnlCurrentProperty
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.pnlCurrentProperty, DevExpress.Utils.DefaultBoolean.[Default])
        Me.pnlCurrentProperty.BackColor = System.Drawing.Color.Transparent
        Me.pnlCurrentProperty.Controls.Add(Me.btnViewDetailsWebPage)
        Me.pnlCurrentProperty.Controls.Add(Me.lblAddProperty)
        Me.pnlCurrentProperty.Controls.Add(Me.LabelControl2)
        Me.pnlCurrentProperty.Controls.Add(Me.btnDeleteProperty)
        Me.pnlCurrentProperty.Controls.Add(Me.PL)
        Me.pnlCurrentProperty.Controls.Add(Me.LabelControl1)
        Me.pnlCurrentProperty.Controls.Add(Me.btnAddProperty)
        Me.pnlCurrentProperty.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlCurrentProperty.Location = New System.Drawing.Point(1026, 0)
        Me.pnlCurrentProperty.Name = "pnlCurrentProperty"
        Me.pnlCurrentProperty.Size = New System.Drawing.Size(394, 32)
        Me.pnlCurrentProperty.TabIndex = 65
        Me.pnlCurrentProperty.Visible = False
        '
        'btnViewDetailsWebPage
        '
        Me.btnViewDetailsWebPage.AllowFocus = False
        Me.btnViewDetailsWebPage.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnViewDetailsWebPage.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnViewDetailsWebPage.Appearance.Options.UseBackColor = True
        Me.btnViewDetailsWebPage.Appearance.Options.UseBorderColor = True
        Me.btnViewDetailsWebPage.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnViewDetailsWebPage.Image = My.Resources.Resources.navLiveViewWebSite16
        Me.btnViewDetailsWebPage.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnViewDetailsWebPage.Location = New System.Drawing.Point(217, 3)
        Me.btnViewDetailsWebPage.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnViewDetailsWebPage.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnViewDetailsWebPage.Name = "btnViewDetailsWebPage"
        Me.btnViewDetailsWebPage.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnViewDetailsWebPage.Size = New System.Drawing.Size(28, 24)
        Me.btnViewDetailsWebPage.TabIndex = 18
        Me.btnViewDetailsWebPage.ToolTip = "View property online"
        '
        'lblAddProperty
        '
        Me.lblAddProperty.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblAddProperty.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAddProperty.Location = New System.Drawing.Point(266, 1)
        Me.lblAddProperty.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.lblAddProperty.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblAddProperty.Name = "lblAddProperty"
        Me.lblAddProperty.Size = New System.Drawing.Size(48, 30)
        Me.lblAddProperty.TabIndex = 17
        Me.lblAddProperty.Text = "Add a Property"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(166, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(0, 13)
        Me.LabelControl2.TabIndex = 16
        '
        'btnDeleteProperty
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.btnDeleteProperty, DevExpress.Utils.DefaultBoolean.[Default])
        Me.btnDeleteProperty.FlatAppearance.BorderSize = 0
        Me.btnDeleteProperty.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnDeleteProperty.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnDeleteProperty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteProperty.ForeColor = System.Drawing.Color.Transparent
        Me.btnDeleteProperty.Image = My.Resources.Resources.delete_SM_state_0
        Me.btnDeleteProperty.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDeleteProperty.Location = New System.Drawing.Point(335, 1)
        Me.btnDeleteProperty.Name = "btnDeleteProperty"
        Me.btnDeleteProperty.Size = New System.Drawing.Size(34, 29)
        Me.btnDeleteProperty.TabIndex = 15
        Me.btnDeleteProperty.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.DefaultToolTipController1.SetTitle(Me.btnDeleteProperty, "Delete Property")
        Me.DefaultToolTipController1.SetToolTip(Me.btnDeleteProperty, "Click here to delete the currently selected property. Note, once deleted, this can not be undeleted.")
        Me.DefaultToolTipController1.SetToolTipIconType(Me.btnDeleteProperty, DevExpress.Utils.ToolTipIconType.Exclamation)
        Me.btnDeleteProperty.UseVisualStyleBackColor = True
        Me.btnDeleteProperty.Visible = False
        '
        'PL
        '
        Me.PL.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.PL.EditValue = "[EditValue is null]"
        Me.PL.Location = New System.Drawing.Point(54, 6)
        Me.PL.Name = "PL"
        Me.PL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PL.Properties.DataSource = Me.BSPropertyList
        Me.PL.Properties.DisplayMember = "PropertyName"
        Me.PL.Properties.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.PL.Properties.ValueMember = "ID"
        Me.PL.Properties.View = Me.PLView
        Me.PL.Size = New System.Drawing.Size(163, 20)
        Me.PL.TabIndex = 4
        Me.PL.ToolTip = "Click here to choose the property to edit.<br>The list contains properties you own as well as any properties you manage."
        Me.PL.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.PL.ToolTipTitle = "Select Property"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'PLView
        '
        Me.PLView.Appearance.FocusedRow.BackColor = System.Drawing.Color.Orange
        Me.PLView.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.White
        Me.PLView.Appearance.FocusedRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PLView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.PLView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.PLView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colOwner, Me.colProperty, Me.colAddress, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.colBookingsOnly})
        Me.PLView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition1.Expression = "[BookingsOnly]<>0"
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Green
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition2.Expression = "[BookingsOnly]=0"
        Me.PLView.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.PLView.Name = "PLView"
        Me.PLView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.PLView.OptionsView.EnableAppearanceEvenRow = True
        Me.PLView.OptionsView.EnableAppearanceOddRow = True
        Me.PLView.OptionsView.ShowAutoFilterRow = True
        Me.PLView.OptionsView.ShowGroupPanel = False
        Me.PLView.PreviewFieldName = "PropertyName"
        Me.PLView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colProperty, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.PLView.ViewCaption = "Select a Property"
        '
        'colOwner
        '
        Me.colOwner.AppearanceHeader.Image = My.Resources.Resources.navUserAccount16
        Me.colOwner.AppearanceHeader.Options.UseImage = True
        Me.colOwner.Caption = "Owner"
        Me.colOwner.FieldName = "ownername"
        Me.colOwner.Name = "colOwner"
        Me.colOwner.OptionsColumn.AllowEdit = False
        Me.colOwner.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.colOwner.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colOwner.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.colOwner.Visible = True
        Me.colOwner.VisibleIndex = 0
        '
        'colProperty
        '
        Me.colProperty.Caption = "Property"
        Me.colProperty.FieldName = "PropertyName"
        Me.colProperty.Name = "colProperty"
        Me.colProperty.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colProperty.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.colProperty.Visible = True
        Me.colProperty.VisibleIndex = 1
        '
        'colAddress
        '
        Me.colAddress.Caption = "Address"
        Me.colAddress.FieldName = "Address1"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn1.Caption = "Prop ID"
        Me.GridColumn1.FieldName = "ID"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.Caption = "Beds"
        Me.GridColumn2.CustomizationCaption = "Bedrooms"
        Me.GridColumn2.FieldName = "Bedrooms"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "Baths"
        Me.GridColumn3.FieldName = "Bathrooms"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'colBookingsOnly
        '
        Me.colBookingsOnly.Caption = "Bookings Only"
        Me.colBookingsOnly.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colBookingsOnly.CustomizationCaption = "Bookings Only"
        Me.colBookingsOnly.FieldName = "BookingsOnly"
        Me.colBookingsOnly.Name = "colBookingsOnly"
        Me.colBookingsOnly.OptionsColumn.ShowInCustomizationForm = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 8)
        Me.LabelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.LabelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Property"
        '
        'btnAddProperty
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.btnAddProperty, DevExpress.Utils.DefaultBoolean.[Default])
        Me.btnAddProperty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAddProperty.FlatAppearance.BorderSize = 0
        Me.btnAddProperty.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAddProperty.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnAddProperty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddProperty.ForeColor = System.Drawing.Color.Transparent
        Me.btnAddProperty.Image = My.Resources.Resources.add_SM_state_0
        Me.btnAddProperty.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAddProperty.Location = New System.Drawing.Point(308, -1)
        Me.btnAddProperty.Name = "btnAddProperty"
        Me.btnAddProperty.Size = New System.Drawing.Size(32, 27)
        Me.btnAddProperty.TabIndex = 2
        Me.btnAddProperty.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.DefaultToolTipController1.SetTitle(Me.btnAddProperty, "Add New Property")
        Me.DefaultToolTipController1.SetToolTip(Me.btnAddProperty, "Click here to add a new property")
        Me.DefaultToolTipController1.SetToolTipIconType(Me.btnAddProperty, DevExpress.Utils.ToolTipIconType.Information)
        Me.btnAddProperty.UseVisualStyleBackColor = True
        '
        'btnSaveAll
        '
        Me.btnSaveAll.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveAll.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnSaveAll.Appearance.ForeColor = System.Drawing.Color.Transparent
        Me.btnSaveAll.Appearance.Options.UseBackColor = True
        Me.btnSaveAll.Appearance.Options.UseBorderColor = True
        Me.btnSaveAll.Appearance.Options.UseForeColor = True
        Me.btnSaveAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSaveAll.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSaveAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSaveAll.Image = My.Resources.Resources.navSave
        Me.btnSaveAll.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSaveAll.Location = New System.Drawing.Point(1420, 0)
        Me.btnSaveAll.Name = "btnSaveAll"
        Me.btnSaveAll.Size = New System.Drawing.Size(33, 32)
        Me.btnSaveAll.TabIndex = 67
        Me.btnSaveAll.ToolTip = "Click here to save any changes you have made"
        Me.btnSaveAll.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.btnSaveAll.ToolTipTitle = "Save Changes"
        Me.btnSaveAll.Visible = False
        '
        'DefaultToolTipController1
        '
        Me.DefaultToolTipController1.DefaultController.AllowHtmlText = True
        Me.DefaultToolTipController1.DefaultController.AutoPopDelay = 10000
        Me.DefaultToolTipController1.DefaultController.Rounded = True
        '
        'pnlSpacerLeft
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.pnlSpacerLeft, DevExpress.Utils.DefaultBoolean.[Default])
        Me.pnlSpacerLeft.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlSpacerLeft.Appearance.Options.UseBackColor = True
        Me.pnlSpacerLeft.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSpacerLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSpacerLeft.Location = New System.Drawing.Point(202, 142)
        Me.pnlSpacerLeft.Name = "pnlSpacerLeft"
        Me.pnlSpacerLeft.Size = New System.Drawing.Size(5, 729)
        Me.pnlSpacerLeft.TabIndex = 145
        '
        'PanelControl1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.PanelControl1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 142)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(5, 729)
        Me.PanelControl1.TabIndex = 143
        '
        'pnlPanels
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.pnlPanels, DevExpress.Utils.DefaultBoolean.[Default])
        Me.pnlPanels.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlPanels.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlPanels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPanels.Location = New System.Drawing.Point(207, 174)
        Me.pnlPanels.Name = "pnlPanels"
        Me.pnlPanels.Size = New System.Drawing.Size(1453, 655)
        Me.pnlPanels.TabIndex = 150
        '
        'pnlTopMenu
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.pnlTopMenu, DevExpress.Utils.DefaultBoolean.[Default])
        Me.pnlTopMenu.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlTopMenu.Appearance.BackColor2 = System.Drawing.Color.White
        Me.pnlTopMenu.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlTopMenu.Appearance.Options.UseBackColor = True
        Me.pnlTopMenu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTopMenu.Controls.Add(Me.pnlTopGraduation)
        Me.pnlTopMenu.Controls.Add(Me.PanelTopSpacer)
        Me.pnlTopMenu.Controls.Add(Me.btnConceptLabs)
        Me.pnlTopMenu.Controls.Add(Me.btnWelcomeCenter)
        Me.pnlTopMenu.Controls.Add(Me.PictureEdit3)
        Me.pnlTopMenu.Controls.Add(Me.picTopLogo)
        Me.pnlTopMenu.Controls.Add(Me.btnUserAccount)
        Me.pnlTopMenu.Controls.Add(Me.btnQuotesManager)
        Me.pnlTopMenu.Controls.Add(Me.btnBookingsManager)
        Me.pnlTopMenu.Controls.Add(Me.btnManagementCompany)
        Me.pnlTopMenu.Controls.Add(Me.btnPropertyDetails)
        Me.pnlTopMenu.Controls.Add(Me.btnWebsiteEditor)
        Me.pnlTopMenu.Controls.Add(Me.pnlToolBarRightSpacer)
        Me.pnlTopMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopMenu.Location = New System.Drawing.Point(0, 54)
        Me.pnlTopMenu.Name = "pnlTopMenu"
        Me.pnlTopMenu.Size = New System.Drawing.Size(1660, 88)
        Me.pnlTopMenu.TabIndex = 156
        '
        'pnlTopGraduation
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.pnlTopGraduation, DevExpress.Utils.DefaultBoolean.[Default])
        Me.pnlTopGraduation.Appearance.BackColor = System.Drawing.Color.LightBlue
        Me.pnlTopGraduation.Appearance.BackColor2 = System.Drawing.Color.White
        Me.pnlTopGraduation.Appearance.Options.UseBackColor = True
        Me.pnlTopGraduation.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTopGraduation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTopGraduation.Location = New System.Drawing.Point(632, 0)
        Me.pnlTopGraduation.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlTopGraduation.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlTopGraduation.Name = "pnlTopGraduation"
        Me.pnlTopGraduation.Size = New System.Drawing.Size(852, 88)
        Me.pnlTopGraduation.TabIndex = 13
        '
        'PanelTopSpacer
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.PanelTopSpacer, DevExpress.Utils.DefaultBoolean.[Default])
        Me.PanelTopSpacer.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelTopSpacer.Appearance.Options.UseBackColor = True
        Me.PanelTopSpacer.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelTopSpacer.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelTopSpacer.Location = New System.Drawing.Point(1484, 0)
        Me.PanelTopSpacer.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelTopSpacer.Name = "PanelTopSpacer"
        Me.PanelTopSpacer.Size = New System.Drawing.Size(5, 88)
        Me.PanelTopSpacer.TabIndex = 14
        '
        'btnConceptLabs
        '
        Me.btnConceptLabs.AllowFocus = False
        Me.btnConceptLabs.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnConceptLabs.Appearance.Options.UseBackColor = True
        Me.btnConceptLabs.Appearance.Options.UseTextOptions = True
        Me.btnConceptLabs.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnConceptLabs.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnConceptLabs.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnConceptLabs.Enabled = False
        Me.btnConceptLabs.Image = My.Resources.Resources.ConceptLabsIco1
        Me.btnConceptLabs.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnConceptLabs.Location = New System.Drawing.Point(547, 0)
        Me.btnConceptLabs.Name = "btnConceptLabs"
        Me.btnConceptLabs.Size = New System.Drawing.Size(85, 88)
        Me.btnConceptLabs.TabIndex = 11
        Me.btnConceptLabs.Text = "Concept Labs (beta)"
        '
        'btnWelcomeCenter
        '
        Me.btnWelcomeCenter.AllowFocus = False
        Me.btnWelcomeCenter.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnWelcomeCenter.Appearance.Options.UseBackColor = True
        Me.btnWelcomeCenter.Appearance.Options.UseTextOptions = True
        Me.btnWelcomeCenter.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnWelcomeCenter.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnWelcomeCenter.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnWelcomeCenter.Image = My.Resources.Resources.btnWelcomeMouseOver32
        Me.btnWelcomeCenter.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnWelcomeCenter.Location = New System.Drawing.Point(462, 0)
        Me.btnWelcomeCenter.Name = "btnWelcomeCenter"
        Me.btnWelcomeCenter.Size = New System.Drawing.Size(85, 88)
        Me.btnWelcomeCenter.TabIndex = 5
        Me.btnWelcomeCenter.Text = "Support && Documentation"
        '
        'PictureEdit3
        '
        Me.PictureEdit3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureEdit3.EditValue = My.Resources.Resources.divider
        Me.PictureEdit3.Location = New System.Drawing.Point(450, 0)
        Me.PictureEdit3.MenuManager = Me.RibbonControl
        Me.PictureEdit3.Name = "PictureEdit3"
        Me.PictureEdit3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit3.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit3.Size = New System.Drawing.Size(12, 88)
        Me.PictureEdit3.TabIndex = 10
        '
        'picTopLogo
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.picTopLogo, DevExpress.Utils.DefaultBoolean.[Default])
        Me.picTopLogo.BackColor = System.Drawing.Color.White
        Me.picTopLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picTopLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picTopLogo.Dock = System.Windows.Forms.DockStyle.Right
        Me.picTopLogo.Image = My.Resources.Resources.CylavioLogoYellow
        Me.picTopLogo.InitialImage = My.Resources.Resources.CylavioLogoBlue
        Me.picTopLogo.Location = New System.Drawing.Point(1489, 0)
        Me.picTopLogo.Name = "picTopLogo"
        Me.picTopLogo.Size = New System.Drawing.Size(170, 88)
        Me.picTopLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picTopLogo.TabIndex = 7
        Me.picTopLogo.TabStop = False
        '
        'btnUserAccount
        '
        Me.btnUserAccount.AllowFocus = False
        Me.btnUserAccount.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnUserAccount.Appearance.Options.UseBackColor = True
        Me.btnUserAccount.Appearance.Options.UseTextOptions = True
        Me.btnUserAccount.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnUserAccount.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnUserAccount.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnUserAccount.Image = My.Resources.Resources.navUserAccount32
        Me.btnUserAccount.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnUserAccount.Location = New System.Drawing.Point(375, 0)
        Me.btnUserAccount.Name = "btnUserAccount"
        Me.btnUserAccount.Size = New System.Drawing.Size(75, 88)
        Me.btnUserAccount.TabIndex = 6
        Me.btnUserAccount.Text = "User Account"
        '
        'btnQuotesManager
        '
        Me.btnQuotesManager.AllowFocus = False
        Me.btnQuotesManager.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnQuotesManager.Appearance.Options.UseBackColor = True
        Me.btnQuotesManager.Appearance.Options.UseTextOptions = True
        Me.btnQuotesManager.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnQuotesManager.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnQuotesManager.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnQuotesManager.Enabled = False
        Me.btnQuotesManager.Image = My.Resources.Resources.navQuoteSettings32
        Me.btnQuotesManager.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnQuotesManager.Location = New System.Drawing.Point(300, 0)
        Me.btnQuotesManager.Name = "btnQuotesManager"
        Me.btnQuotesManager.Size = New System.Drawing.Size(75, 88)
        Me.btnQuotesManager.TabIndex = 4
        Me.btnQuotesManager.Text = "Quotes Manager"
        '
        'btnBookingsManager
        '
        Me.btnBookingsManager.AllowFocus = False
        Me.btnBookingsManager.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnBookingsManager.Appearance.Options.UseBackColor = True
        Me.btnBookingsManager.Appearance.Options.UseTextOptions = True
        Me.btnBookingsManager.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnBookingsManager.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnBookingsManager.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBookingsManager.Enabled = False
        Me.btnBookingsManager.Image = My.Resources.Resources.navBookings32
        Me.btnBookingsManager.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBookingsManager.Location = New System.Drawing.Point(225, 0)
        Me.btnBookingsManager.Name = "btnBookingsManager"
        Me.btnBookingsManager.Size = New System.Drawing.Size(75, 88)
        Me.btnBookingsManager.TabIndex = 3
        Me.btnBookingsManager.Text = "Bookings Manager"
        '
        'btnManagementCompany
        '
        Me.btnManagementCompany.AllowFocus = False
        Me.btnManagementCompany.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnManagementCompany.Appearance.Options.UseBackColor = True
        Me.btnManagementCompany.Appearance.Options.UseTextOptions = True
        Me.btnManagementCompany.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnManagementCompany.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnManagementCompany.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnManagementCompany.Enabled = False
        Me.btnManagementCompany.Image = My.Resources.Resources.navManageProperty32
        Me.btnManagementCompany.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnManagementCompany.Location = New System.Drawing.Point(150, 0)
        Me.btnManagementCompany.Name = "btnManagementCompany"
        Me.btnManagementCompany.Size = New System.Drawing.Size(75, 88)
        Me.btnManagementCompany.TabIndex = 2
        Me.btnManagementCompany.Text = "Management Company"
        '
        'btnPropertyDetails
        '
        Me.btnPropertyDetails.AllowFocus = False
        Me.btnPropertyDetails.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnPropertyDetails.Appearance.Options.UseBackColor = True
        Me.btnPropertyDetails.Appearance.Options.UseTextOptions = True
        Me.btnPropertyDetails.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnPropertyDetails.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnPropertyDetails.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPropertyDetails.Enabled = False
        Me.btnPropertyDetails.Image = My.Resources.Resources.navPropertyDetalsIcon32
        Me.btnPropertyDetails.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPropertyDetails.Location = New System.Drawing.Point(75, 0)
        Me.btnPropertyDetails.Name = "btnPropertyDetails"
        Me.btnPropertyDetails.Size = New System.Drawing.Size(75, 88)
        Me.btnPropertyDetails.TabIndex = 1
        Me.btnPropertyDetails.Text = "Property Details"
        '
        'btnWebsiteEditor
        '
        Me.btnWebsiteEditor.AllowFocus = False
        Me.btnWebsiteEditor.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnWebsiteEditor.Appearance.Options.UseBackColor = True
        Me.btnWebsiteEditor.Appearance.Options.UseTextOptions = True
        Me.btnWebsiteEditor.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnWebsiteEditor.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnWebsiteEditor.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnWebsiteEditor.Enabled = False
        Me.btnWebsiteEditor.Image = My.Resources.Resources.webIcon32x32
        Me.btnWebsiteEditor.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnWebsiteEditor.Location = New System.Drawing.Point(0, 0)
        Me.btnWebsiteEditor.Name = "btnWebsiteEditor"
        Me.btnWebsiteEditor.Size = New System.Drawing.Size(75, 88)
        Me.btnWebsiteEditor.TabIndex = 0
        Me.btnWebsiteEditor.Text = "Web Site && Marketing"
        '
        'pnlToolBarRightSpacer
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.pnlToolBarRightSpacer, DevExpress.Utils.DefaultBoolean.[Default])
        Me.pnlToolBarRightSpacer.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlToolBarRightSpacer.Appearance.Options.UseBackColor = True
        Me.pnlToolBarRightSpacer.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlToolBarRightSpacer.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlToolBarRightSpacer.Location = New System.Drawing.Point(1659, 0)
        Me.pnlToolBarRightSpacer.Name = "pnlToolBarRightSpacer"
        Me.pnlToolBarRightSpacer.Size = New System.Drawing.Size(1, 88)
        Me.pnlToolBarRightSpacer.TabIndex = 9
        '
        'webHints
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.webHints, DevExpress.Utils.DefaultBoolean.[Default])
        Me.webHints.CausesValidation = False
        Me.webHints.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.webHints.Location = New System.Drawing.Point(207, 829)
        Me.webHints.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webHints.Name = "webHints"
        Me.webHints.ScriptErrorsSuppressed = True
        Me.webHints.ScrollBarsEnabled = False
        Me.webHints.Size = New System.Drawing.Size(1453, 42)
        Me.webHints.TabIndex = 164
        '
        'DockPanel1_Container
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.DockPanel1_Container, DevExpress.Utils.DefaultBoolean.[Default])
        Me.DockPanel1_Container.Controls.Add(Me.GridSelectProperty)
        Me.DockPanel1_Container.Controls.Add(Me.PropertySelectorStatusBar)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(3, 29)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(194, 785)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'GridSelectProperty
        '
        Me.GridSelectProperty.DataSource = Me.BSPropertyList
        Me.GridSelectProperty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSelectProperty.Location = New System.Drawing.Point(0, 0)
        Me.GridSelectProperty.MainView = Me.GridViewSelectProperty
        Me.GridSelectProperty.MenuManager = Me.RibbonControl
        Me.GridSelectProperty.Name = "GridSelectProperty"
        Me.GridSelectProperty.Size = New System.Drawing.Size(194, 762)
        Me.GridSelectProperty.TabIndex = 0
        Me.GridSelectProperty.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSelectProperty})
        '
        'GridViewSelectProperty
        '
        Me.GridViewSelectProperty.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.PropertySelector_ID, Me.PropertySelector_ownername, Me.PropertySelector_PropertyName})
        Me.GridViewSelectProperty.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewSelectProperty.GridControl = Me.GridSelectProperty
        Me.GridViewSelectProperty.Name = "GridViewSelectProperty"
        Me.GridViewSelectProperty.OptionsBehavior.Editable = False
        Me.GridViewSelectProperty.OptionsCustomization.AllowGroup = False
        Me.GridViewSelectProperty.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewSelectProperty.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewSelectProperty.OptionsView.ShowAutoFilterRow = True
        Me.GridViewSelectProperty.OptionsView.ShowGroupPanel = False
        Me.GridViewSelectProperty.OptionsView.ShowIndicator = False
        Me.GridViewSelectProperty.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.PropertySelector_PropertyName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'PropertySelector_ID
        '
        Me.PropertySelector_ID.Caption = "ID"
        Me.PropertySelector_ID.FieldName = "ID"
        Me.PropertySelector_ID.Name = "PropertySelector_ID"
        Me.PropertySelector_ID.OptionsColumn.AllowEdit = False
        Me.PropertySelector_ID.OptionsColumn.AllowFocus = False
        Me.PropertySelector_ID.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Equals]
        '
        'PropertySelector_ownername
        '
        Me.PropertySelector_ownername.Caption = "Owner"
        Me.PropertySelector_ownername.FieldName = "ownername"
        Me.PropertySelector_ownername.Name = "PropertySelector_ownername"
        Me.PropertySelector_ownername.OptionsColumn.AllowEdit = False
        Me.PropertySelector_ownername.OptionsColumn.AllowFocus = False
        Me.PropertySelector_ownername.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.PropertySelector_ownername.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        '
        'PropertySelector_PropertyName
        '
        Me.PropertySelector_PropertyName.Caption = "Property"
        Me.PropertySelector_PropertyName.FieldName = "PropertyName"
        Me.PropertySelector_PropertyName.Name = "PropertySelector_PropertyName"
        Me.PropertySelector_PropertyName.OptionsColumn.AllowEdit = False
        Me.PropertySelector_PropertyName.OptionsColumn.AllowFocus = False
        Me.PropertySelector_PropertyName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.PropertySelector_PropertyName.Visible = True
        Me.PropertySelector_PropertyName.VisibleIndex = 0
        '
        'hideContainerRight
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.hideContainerRight, DevExpress.Utils.DefaultBoolean.[Default])
        Me.hideContainerRight.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.hideContainerRight.Controls.Add(Me.DockSelectProperty)
        Me.hideContainerRight.Controls.Add(Me.dpNotifications)
        Me.hideContainerRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.hideContainerRight.Location = New System.Drawing.Point(1660, 54)
        Me.hideContainerRight.Name = "hideContainerRight"
        Me.hideContainerRight.Size = New System.Drawing.Size(22, 817)
        '
        'DockSelectProperty
        '
        Me.DockSelectProperty.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.DockSelectProperty.Appearance.Options.UseBackColor = True
        Me.DockSelectProperty.Controls.Add(Me.DockPanel1_Container)
        Me.DockSelectProperty.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.DockSelectProperty.FloatSize = New System.Drawing.Size(267, 726)
        Me.DockSelectProperty.ID = New System.Guid("0d46b8ef-fdde-4fa4-8908-1481bddbdfc9")
        Me.DockSelectProperty.Image = My.Resources.Resources.navPropertyDetalsIcon16
        Me.DockSelectProperty.Location = New System.Drawing.Point(1460, 54)
        Me.DockSelectProperty.Name = "DockSelectProperty"
        Me.DockSelectProperty.Options.AllowDockBottom = False
        Me.DockSelectProperty.Options.AllowDockTop = False
        Me.DockSelectProperty.Options.ShowCloseButton = False
        Me.DockSelectProperty.Options.ShowMaximizeButton = False
        Me.DockSelectProperty.OriginalSize = New System.Drawing.Size(200, 200)
        Me.DockSelectProperty.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.DockSelectProperty.SavedIndex = 0
        Me.DockSelectProperty.Size = New System.Drawing.Size(200, 817)
        Me.DockSelectProperty.Text = "Property Chooser"
        Me.DockSelectProperty.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        '
        'dpNotifications
        '
        Me.dpNotifications.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.dpNotifications.Appearance.Options.UseBackColor = True
        Me.dpNotifications.Controls.Add(Me.ControlContainer1)
        Me.dpNotifications.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.dpNotifications.FloatSize = New System.Drawing.Size(280, 446)
        Me.dpNotifications.ID = New System.Guid("afaae13c-4a4c-4232-b244-918f4620475b")
        Me.dpNotifications.Image = CType(resources.GetObject("dpNotifications.Image"), System.Drawing.Image)
        Me.dpNotifications.Location = New System.Drawing.Point(1350, 54)
        Me.dpNotifications.Name = "dpNotifications"
        Me.dpNotifications.Options.AllowDockBottom = False
        Me.dpNotifications.Options.AllowDockTop = False
        Me.dpNotifications.Options.ShowCloseButton = False
        Me.dpNotifications.Options.ShowMaximizeButton = False
        Me.dpNotifications.OriginalSize = New System.Drawing.Size(310, 200)
        Me.dpNotifications.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.dpNotifications.SavedIndex = 0
        Me.dpNotifications.Size = New System.Drawing.Size(310, 817)
        Me.dpNotifications.Text = "Notifications"
        Me.dpNotifications.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        '
        'ControlContainer1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.ControlContainer1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.ControlContainer1.Controls.Add(Me.pnlNotifications)
        Me.ControlContainer1.Location = New System.Drawing.Point(3, 29)
        Me.ControlContainer1.Name = "ControlContainer1"
        Me.ControlContainer1.Size = New System.Drawing.Size(304, 785)
        Me.ControlContainer1.TabIndex = 0
        '
        'pnlNotifications
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.pnlNotifications, DevExpress.Utils.DefaultBoolean.[Default])
        Me.pnlNotifications.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNotifications.LastNotificationDownloadDate = New Date(0L)
        Me.pnlNotifications.Location = New System.Drawing.Point(0, 0)
        Me.pnlNotifications.MinimumSize = New System.Drawing.Size(270, 400)
        Me.pnlNotifications.Name = "pnlNotifications"
        Me.pnlNotifications.ReturnMaxNotifications = 100
        Me.pnlNotifications.Size = New System.Drawing.Size(304, 785)
        Me.pnlNotifications.TabIndex = 0
        Me.pnlNotifications.TimerStarted = False
        '
        'Nav
        '
        Me.Nav.ActiveGroup = Me.navGroupUserAccount
        Me.Nav.BackColor = System.Drawing.Color.Transparent
        Me.Nav.ContentButtonHint = Nothing
        Me.Nav.Dock = System.Windows.Forms.DockStyle.Left
        Me.Nav.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.navGroupUserAccount, Me.navBarSecureTrack, Me.navPropertyDetailsMenu, Me.navWebsiteSettings, Me.navPropertyWebDetails, Me.navBookings, Me.navQuoteSettings, Me.navManageProperties, Me.navEscrow})
        Me.Nav.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.navLogOn, Me.navOverview, Me.navPropertyAddress, Me.navBedsBathsSize, Me.navimageGallery, Me.navDescriptions, Me.navWebDomainName, Me.navWebContactForm, Me.navBrochureContactForm, Me.navWebThemes, Me.navWebBottomParagraph, Me.navWebMCServices, Me.navWebMetaTags, Me.navWebLivePreview, Me.navLiveBrochurePreview, Me.navWebPropertyDisplayOptions, Me.navWebTopParagraph, Me.navGeneralQuoteSettings, Me.navEditRates, Me.navHideCancelled, Me.navShowCancelled, Me.navEditAccount, Me.navCreateUser, Me.navUpgrade, Me.navGeneralWebSettings, Me.nav360, Me.navMediaPlayerSettings, Me.navEmbedHTML, Me.navManageOwners, Me.navFutureBookings, Me.navTaxReports, Me.navMCinventory, Me.navContacts, Me.navBackup, Me.navCreditCard, Me.navimageLibrary, Me.navMCSettings, Me.navEscrowAccounts, Me.navEscrowRecurring, Me.navSetMonthEnd, Me.navCleansEscrow, Me.navQuote, Me.navMCPropertyDetails, Me.navOwnerEscrow, Me.navWorksOrdering, Me.navWorksOrder, Me.navCleaningSchedule, Me.navOwnerinventory, Me.navIP, Me.navBookingsList, Me.navDashBoard, Me.navinvoices, Me.navCustomReports, Me.navSpeakingAssistant, Me.navCreditCardDetails, Me.navGoogle, Me.navTemplates, Me.navSavedQuotes, Me.navAnnouncements, Me.navViewEnquiries, Me.navBookingAgents, Me.navTestimonials, Me.navEditWebPages, Me.navSortProperties, Me.navinfoChannel, Me.navQuoteAdditions, Me.navAccessControl, Me.navUserChangeTracking, Me.navAboutSecureTrack, Me.navPropertyMap, Me.navUploadedImages, Me.navCRS, Me.navBalanceDueReminders, Me.navAccountingModule})
        Me.Nav.LayoutVersion = "2"
        Me.Nav.Location = New System.Drawing.Point(5, 142)
        Me.Nav.Name = "Nav"
        Me.Nav.OptionsNavPane.ExpandedWidth = 197
        Me.Nav.Size = New System.Drawing.Size(197, 729)
        Me.Nav.StoreDefaultPaintStyleName = True
        Me.Nav.TabIndex = 142
        Me.Nav.Text = "NavBarControl1"
        '
        'navGroupUserAccount
        '
        Me.navGroupUserAccount.Caption = "User Account"
        Me.navGroupUserAccount.Expanded = True
        Me.navGroupUserAccount.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.LargeIconsList
        Me.navGroupUserAccount.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.navLogOn), New DevExpress.XtraNavBar.NavBarItemLink(Me.navCreateUser), New DevExpress.XtraNavBar.NavBarItemLink(Me.navEditAccount), New DevExpress.XtraNavBar.NavBarItemLink(Me.navOverview), New DevExpress.XtraNavBar.NavBarItemLink(Me.navUpgrade), New DevExpress.XtraNavBar.NavBarItemLink(Me.navIP), New DevExpress.XtraNavBar.NavBarItemLink(Me.navCreditCardDetails), New DevExpress.XtraNavBar.NavBarItemLink(Me.navAnnouncements), New DevExpress.XtraNavBar.NavBarItemLink(Me.navinfoChannel), New DevExpress.XtraNavBar.NavBarItemLink(Me.navPropertyMap)})
        Me.navGroupUserAccount.LargeImage = My.Resources.Resources.navUserAccount32
        Me.navGroupUserAccount.Name = "navGroupUserAccount"
        '
        'navLogOn
        '
        Me.navLogOn.Caption = "Sign in"
        Me.navLogOn.Hint = "Sign in"
        Me.navLogOn.Name = "navLogOn"
        Me.navLogOn.SmallImage = My.Resources.Resources.navUserAccount16
        '
        'navCreateUser
        '
        Me.navCreateUser.Caption = "Create New User Account"
        Me.navCreateUser.Name = "navCreateUser"
        Me.navCreateUser.SmallImage = My.Resources.Resources.NavCreateUser16
        '
        'navEditAccount
        '
        Me.navEditAccount.Caption = "Edit Account Details"
        Me.navEditAccount.Name = "navEditAccount"
        Me.navEditAccount.SmallImage = My.Resources.Resources.NavEditUser
        Me.navEditAccount.Visible = False
        '
        'navOverview
        '
        Me.navOverview.Caption = "Overview"
        Me.navOverview.Name = "navOverview"
        Me.navOverview.SmallImage = My.Resources.Resources.navOverview16
        '
        'navUpgrade
        '
        Me.navUpgrade.Caption = "Buy Now"
        Me.navUpgrade.Name = "navUpgrade"
        Me.navUpgrade.SmallImage = My.Resources.Resources.navUpgrade16
        '
        'navIP
        '
        Me.navIP.Caption = "IP Restrictions"
        Me.navIP.Name = "navIP"
        Me.navIP.SmallImage = My.Resources.Resources.navIP16
        Me.navIP.Visible = False
        '
        'navCreditCardDetails
        '
        Me.navCreditCardDetails.Caption = "Credit Card Details"
        Me.navCreditCardDetails.Name = "navCreditCardDetails"
        Me.navCreditCardDetails.SmallImage = My.Resources.Resources.navCCDetails16
        '
        'navAnnouncements
        '
        Me.navAnnouncements.Caption = "Announcements"
        Me.navAnnouncements.Name = "navAnnouncements"
        Me.navAnnouncements.SmallImage = My.Resources.Resources.navAnnouncement16px
        '
        'navinfoChannel
        '
        Me.navinfoChannel.Caption = "Info Channel"
        Me.navinfoChannel.Name = "navinfoChannel"
        Me.navinfoChannel.SmallImage = My.Resources.Resources.navInfo16
        '
        'navPropertyMap
        '
        Me.navPropertyMap.Caption = "Property Map"
        Me.navPropertyMap.Name = "navPropertyMap"
        Me.navPropertyMap.SmallImage = My.Resources.Resources.navPropertyDetalsIcon16
        '
        'navBarSecureTrack
        '
        Me.navBarSecureTrack.Caption = "SecureTrack"
        Me.navBarSecureTrack.Expanded = True
        Me.navBarSecureTrack.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.LargeIconsText
        Me.navBarSecureTrack.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.navAccessControl), New DevExpress.XtraNavBar.NavBarItemLink(Me.navUserChangeTracking), New DevExpress.XtraNavBar.NavBarItemLink(Me.navAboutSecureTrack)})
        Me.navBarSecureTrack.LargeImage = My.Resources.Resources.navSecureTrack32
        Me.navBarSecureTrack.Name = "navBarSecureTrack"
        '
        'navAccessControl
        '
        Me.navAccessControl.Caption = "Access Control"
        Me.navAccessControl.Enabled = False
        Me.navAccessControl.Name = "navAccessControl"
        Me.navAccessControl.SmallImage = My.Resources.Resources.AccessControl
        '
        'navUserChangeTracking
        '
        Me.navUserChangeTracking.Caption = "User / Change Tracking"
        Me.navUserChangeTracking.Enabled = False
        Me.navUserChangeTracking.Name = "navUserChangeTracking"
        Me.navUserChangeTracking.SmallImage = My.Resources.Resources.navUserChangeTracking16x16
        '
        'navAboutSecureTrack
        '
        Me.navAboutSecureTrack.Caption = "About SecureTrack"
        Me.navAboutSecureTrack.Name = "navAboutSecureTrack"
        Me.navAboutSecureTrack.SmallImage = My.Resources.Resources.navAboutSecureTrack
        '
        'navPropertyDetailsMenu
        '
        Me.navPropertyDetailsMenu.Caption = "Property Details"
        Me.navPropertyDetailsMenu.Expanded = True
        Me.navPropertyDetailsMenu.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.LargeIconsText
        Me.navPropertyDetailsMenu.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.navPropertyAddress), New DevExpress.XtraNavBar.NavBarItemLink(Me.navBedsBathsSize), New DevExpress.XtraNavBar.NavBarItemLink(Me.navWorksOrder), New DevExpress.XtraNavBar.NavBarItemLink(Me.navOwnerEscrow), New DevExpress.XtraNavBar.NavBarItemLink(Me.navOwnerinventory), New DevExpress.XtraNavBar.NavBarItemLink(Me.navUploadedImages)})
        Me.navPropertyDetailsMenu.LargeImage = My.Resources.Resources.navPropertyDetalsIcon32
        Me.navPropertyDetailsMenu.Name = "navPropertyDetailsMenu"
        '
        'navPropertyAddress
        '
        Me.navPropertyAddress.Caption = "Property Name / Location"
        Me.navPropertyAddress.Name = "navPropertyAddress"
        Me.navPropertyAddress.SmallImage = My.Resources.Resources.navPropertyName16
        '
        'navBedsBathsSize
        '
        Me.navBedsBathsSize.Caption = "Property Features"
        Me.navBedsBathsSize.Name = "navBedsBathsSize"
        Me.navBedsBathsSize.SmallImage = My.Resources.Resources.navBed16
        '
        'navWorksOrder
        '
        Me.navWorksOrder.Caption = "Work Orders"
        Me.navWorksOrder.Name = "navWorksOrder"
        Me.navWorksOrder.SmallImage = My.Resources.Resources.navGeneralWebSettings16
        '
        'navOwnerEscrow
        '
        Me.navOwnerEscrow.Caption = "Owner Account"
        Me.navOwnerEscrow.Name = "navOwnerEscrow"
        Me.navOwnerEscrow.SmallImage = My.Resources.Resources.navEscrowAccount16
        '
        'navOwnerinventory
        '
        Me.navOwnerinventory.Caption = "Inventory"
        Me.navOwnerinventory.Name = "navOwnerinventory"
        Me.navOwnerinventory.SmallImage = My.Resources.Resources.navInventory16
        '
        'navUploadedImages
        '
        Me.navUploadedImages.Caption = "Uploaded Images"
        Me.navUploadedImages.Name = "navUploadedImages"
        Me.navUploadedImages.SmallImage = My.Resources.Resources.navImageLibrary16
        '
        'navWebsiteSettings
        '
        Me.navWebsiteSettings.Caption = "General Web Details"
        Me.navWebsiteSettings.Expanded = True
        Me.navWebsiteSettings.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.LargeIconsText
        Me.navWebsiteSettings.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.navWebThemes), New DevExpress.XtraNavBar.NavBarItemLink(Me.navWebTopParagraph), New DevExpress.XtraNavBar.NavBarItemLink(Me.navWebBottomParagraph), New DevExpress.XtraNavBar.NavBarItemLink(Me.navWebMCServices), New DevExpress.XtraNavBar.NavBarItemLink(Me.navWebContactForm), New DevExpress.XtraNavBar.NavBarItemLink(Me.navTestimonials), New DevExpress.XtraNavBar.NavBarItemLink(Me.navEditWebPages), New DevExpress.XtraNavBar.NavBarItemLink(Me.navWebMetaTags), New DevExpress.XtraNavBar.NavBarItemLink(Me.navWebDomainName), New DevExpress.XtraNavBar.NavBarItemLink(Me.navGeneralWebSettings), New DevExpress.XtraNavBar.NavBarItemLink(Me.navimageLibrary), New DevExpress.XtraNavBar.NavBarItemLink(Me.navSpeakingAssistant), New DevExpress.XtraNavBar.NavBarItemLink(Me.navGoogle), New DevExpress.XtraNavBar.NavBarItemLink(Me.navViewEnquiries), New DevExpress.XtraNavBar.NavBarItemLink(Me.navSortProperties)})
        Me.navWebsiteSettings.LargeImage = My.Resources.Resources.webIcon32x32
        Me.navWebsiteSettings.Name = "navWebsiteSettings"
        '
        'navWebThemes
        '
        Me.navWebThemes.Caption = "Themes"
        Me.navWebThemes.Name = "navWebThemes"
        Me.navWebThemes.SmallImage = My.Resources.Resources.navThemes16
        '
        'navWebTopParagraph
        '
        Me.navWebTopParagraph.Caption = "Home Page Top Paragraph"
        Me.navWebTopParagraph.Name = "navWebTopParagraph"
        Me.navWebTopParagraph.SmallImage = My.Resources.Resources.navTopParagraph16
        '
        'navWebBottomParagraph
        '
        Me.navWebBottomParagraph.Caption = "Home Page Bottom Paragraph"
        Me.navWebBottomParagraph.Name = "navWebBottomParagraph"
        Me.navWebBottomParagraph.SmallImage = My.Resources.Resources.navBottomParagraph16
        '
        'navWebMCServices
        '
        Me.navWebMCServices.Caption = "MC Services Page"
        Me.navWebMCServices.Name = "navWebMCServices"
        Me.navWebMCServices.SmallImage = My.Resources.Resources.navMCServces16
        '
        'navWebContactForm
        '
        Me.navWebContactForm.Caption = "Contact Form"
        Me.navWebContactForm.Name = "navWebContactForm"
        Me.navWebContactForm.SmallImage = My.Resources.Resources.navContactFormV2_16
        '
        'navTestimonials
        '
        Me.navTestimonials.Caption = "Testimonials"
        Me.navTestimonials.Name = "navTestimonials"
        Me.navTestimonials.SmallImage = My.Resources.Resources.navTestimonials16px
        '
        'navEditWebPages
        '
        Me.navEditWebPages.Caption = "Custom Web Pages"
        Me.navEditWebPages.Name = "navEditWebPages"
        Me.navEditWebPages.SmallImage = My.Resources.Resources.navOtherWebPages16px
        '
        'navWebMetaTags
        '
        Me.navWebMetaTags.Caption = "Search Engine Optimisation"
        Me.navWebMetaTags.Name = "navWebMetaTags"
        Me.navWebMetaTags.SmallImage = My.Resources.Resources.navSearchEngineOptimization16
        '
        'navWebDomainName
        '
        Me.navWebDomainName.Caption = "Domain Name"
        Me.navWebDomainName.Name = "navWebDomainName"
        Me.navWebDomainName.SmallImage = My.Resources.Resources.navDomainName16
        '
        'navGeneralWebSettings
        '
        Me.navGeneralWebSettings.Caption = "General Settings"
        Me.navGeneralWebSettings.Name = "navGeneralWebSettings"
        Me.navGeneralWebSettings.SmallImage = My.Resources.Resources.navGeneralWebSettings16
        '
        'navimageLibrary
        '
        Me.navimageLibrary.Caption = "Web Image Library"
        Me.navimageLibrary.Name = "navimageLibrary"
        Me.navimageLibrary.SmallImage = My.Resources.Resources.navImageLibrary16
        '
        'navSpeakingAssistant
        '
        Me.navSpeakingAssistant.Caption = "Speaking Assistant"
        Me.navSpeakingAssistant.Name = "navSpeakingAssistant"
        Me.navSpeakingAssistant.SmallImage = My.Resources.Resources.navSpeakingAssistant16
        Me.navSpeakingAssistant.Visible = False
        '
        'navGoogle
        '
        Me.navGoogle.Caption = "Web Analytics"
        Me.navGoogle.Name = "navGoogle"
        Me.navGoogle.SmallImage = My.Resources.Resources.navLiveViewWebSite16
        '
        'navViewEnquiries
        '
        Me.navViewEnquiries.Caption = "View Web Enquiries"
        Me.navViewEnquiries.Name = "navViewEnquiries"
        Me.navViewEnquiries.SmallImage = My.Resources.Resources.navSavedEnquiries16px
        '
        'navSortProperties
        '
        Me.navSortProperties.Caption = "Property Sort Order"
        Me.navSortProperties.Name = "navSortProperties"
        Me.navSortProperties.SmallImage = My.Resources.Resources.navSortImages16px
        '
        'navPropertyWebDetails
        '
        Me.navPropertyWebDetails.Caption = "Property Web Details"
        Me.navPropertyWebDetails.Expanded = True
        Me.navPropertyWebDetails.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.navDescriptions), New DevExpress.XtraNavBar.NavBarItemLink(Me.navimageGallery), New DevExpress.XtraNavBar.NavBarItemLink(Me.navWebPropertyDisplayOptions), New DevExpress.XtraNavBar.NavBarItemLink(Me.navMediaPlayerSettings), New DevExpress.XtraNavBar.NavBarItemLink(Me.nav360), New DevExpress.XtraNavBar.NavBarItemLink(Me.navEmbedHTML)})
        Me.navPropertyWebDetails.LargeImage = My.Resources.Resources.webIcon32x32
        Me.navPropertyWebDetails.Name = "navPropertyWebDetails"
        '
        'navDescriptions
        '
        Me.navDescriptions.Caption = "Descriptions"
        Me.navDescriptions.Name = "navDescriptions"
        Me.navDescriptions.SmallImage = CType(resources.GetObject("navDescriptions.SmallImage"), System.Drawing.Image)
        '
        'navimageGallery
        '
        Me.navimageGallery.Caption = "Image Gallery"
        Me.navimageGallery.Name = "navimageGallery"
        Me.navimageGallery.SmallImage = My.Resources.Resources.navImageGallery16
        '
        'navWebPropertyDisplayOptions
        '
        Me.navWebPropertyDisplayOptions.Caption = "Display Options"
        Me.navWebPropertyDisplayOptions.Name = "navWebPropertyDisplayOptions"
        Me.navWebPropertyDisplayOptions.SmallImage = My.Resources.Resources.navContactForm16
        '
        'navMediaPlayerSettings
        '
        Me.navMediaPlayerSettings.Caption = "Media Player Settings"
        Me.navMediaPlayerSettings.Name = "navMediaPlayerSettings"
        Me.navMediaPlayerSettings.SmallImage = My.Resources.Resources.navMediaPlayerSettings16
        '
        'nav360
        '
        Me.nav360.Caption = "360 Tour / Video URL"
        Me.nav360.Name = "nav360"
        Me.nav360.SmallImage = My.Resources.Resources.nav360Tour16
        '
        'navEmbedHTML
        '
        Me.navEmbedHTML.Caption = "3rd Party Websites"
        Me.navEmbedHTML.Name = "navEmbedHTML"
        Me.navEmbedHTML.SmallImage = My.Resources.Resources.navEmbedCode16
        '
        'navBookings
        '
        Me.navBookings.Caption = "Bookings Manager"
        Me.navBookings.Expanded = True
        Me.navBookings.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.navHideCancelled), New DevExpress.XtraNavBar.NavBarItemLink(Me.navShowCancelled)})
        Me.navBookings.LargeImage = My.Resources.Resources.navBookings32
        Me.navBookings.Name = "navBookings"
        '
        'navHideCancelled
        '
        Me.navHideCancelled.Caption = "Hide cancelled bookings"
        Me.navHideCancelled.Name = "navHideCancelled"
        Me.navHideCancelled.SmallImage = My.Resources.Resources.navHideCancelledBookings16
        Me.navHideCancelled.Visible = False
        '
        'navShowCancelled
        '
        Me.navShowCancelled.Caption = "Show cancelled bookings"
        Me.navShowCancelled.Name = "navShowCancelled"
        Me.navShowCancelled.SmallImage = My.Resources.Resources.navShowCancelledBookings16
        Me.navShowCancelled.Visible = False
        '
        'navQuoteSettings
        '
        Me.navQuoteSettings.Caption = "Quotes Manager"
        Me.navQuoteSettings.Expanded = True
        Me.navQuoteSettings.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.navQuote), New DevExpress.XtraNavBar.NavBarItemLink(Me.navGeneralQuoteSettings), New DevExpress.XtraNavBar.NavBarItemLink(Me.navEditRates), New DevExpress.XtraNavBar.NavBarItemLink(Me.navQuoteAdditions), New DevExpress.XtraNavBar.NavBarItemLink(Me.navSavedQuotes)})
        Me.navQuoteSettings.LargeImage = My.Resources.Resources.navQuote25
        Me.navQuoteSettings.Name = "navQuoteSettings"
        '
        'navQuote
        '
        Me.navQuote.Caption = "Get Quote"
        Me.navQuote.Name = "navQuote"
        Me.navQuote.SmallImage = My.Resources.Resources.navQuote16
        '
        'navGeneralQuoteSettings
        '
        Me.navGeneralQuoteSettings.Caption = "Quote Settings"
        Me.navGeneralQuoteSettings.Name = "navGeneralQuoteSettings"
        Me.navGeneralQuoteSettings.SmallImage = My.Resources.Resources.navCurrencyTax16
        '
        'navEditRates
        '
        Me.navEditRates.Caption = "Edit Rates"
        Me.navEditRates.Name = "navEditRates"
        Me.navEditRates.SmallImage = My.Resources.Resources.NavEditRateBand
        '
        'navQuoteAdditions
        '
        Me.navQuoteAdditions.Caption = "Cart Settings"
        Me.navQuoteAdditions.Name = "navQuoteAdditions"
        Me.navQuoteAdditions.SmallImage = My.Resources.Resources.navCart16
        '
        'navSavedQuotes
        '
        Me.navSavedQuotes.Caption = "View Saved Quotes"
        Me.navSavedQuotes.Name = "navSavedQuotes"
        Me.navSavedQuotes.SmallImage = My.Resources.Resources.ViewSavedQuotes16
        '
        'navManageProperties
        '
        Me.navManageProperties.Caption = "Manage Properties"
        Me.navManageProperties.Expanded = True
        Me.navManageProperties.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.navDashBoard), New DevExpress.XtraNavBar.NavBarItemLink(Me.navManageOwners), New DevExpress.XtraNavBar.NavBarItemLink(Me.navFutureBookings), New DevExpress.XtraNavBar.NavBarItemLink(Me.navBookingsList), New DevExpress.XtraNavBar.NavBarItemLink(Me.navCleaningSchedule), New DevExpress.XtraNavBar.NavBarItemLink(Me.navTaxReports), New DevExpress.XtraNavBar.NavBarItemLink(Me.navMCinventory), New DevExpress.XtraNavBar.NavBarItemLink(Me.navContacts), New DevExpress.XtraNavBar.NavBarItemLink(Me.navCreditCard), New DevExpress.XtraNavBar.NavBarItemLink(Me.navBalanceDueReminders), New DevExpress.XtraNavBar.NavBarItemLink(Me.navMCPropertyDetails), New DevExpress.XtraNavBar.NavBarItemLink(Me.navWorksOrdering), New DevExpress.XtraNavBar.NavBarItemLink(Me.navinvoices), New DevExpress.XtraNavBar.NavBarItemLink(Me.navMCSettings), New DevExpress.XtraNavBar.NavBarItemLink(Me.navCustomReports), New DevExpress.XtraNavBar.NavBarItemLink(Me.navBackup), New DevExpress.XtraNavBar.NavBarItemLink(Me.navTemplates), New DevExpress.XtraNavBar.NavBarItemLink(Me.navBookingAgents), New DevExpress.XtraNavBar.NavBarItemLink(Me.navCRS), New DevExpress.XtraNavBar.NavBarItemLink(Me.navAccountingModule)})
        Me.navManageProperties.LargeImage = My.Resources.Resources.navManageProperty32
        Me.navManageProperties.Name = "navManageProperties"
        '
        'navDashBoard
        '
        Me.navDashBoard.Caption = "Dashboard"
        Me.navDashBoard.Name = "navDashBoard"
        Me.navDashBoard.SmallImage = My.Resources.Resources.navDashboard16
        '
        'navManageOwners
        '
        Me.navManageOwners.Caption = "Manage Owners"
        Me.navManageOwners.Name = "navManageOwners"
        Me.navManageOwners.SmallImage = My.Resources.Resources.navMcManageOwners16
        '
        'navFutureBookings
        '
        Me.navFutureBookings.Caption = "Bookings Schedule"
        Me.navFutureBookings.Name = "navFutureBookings"
        Me.navFutureBookings.SmallImage = My.Resources.Resources.navMcBookingShedule16
        '
        'navBookingsList
        '
        Me.navBookingsList.Caption = "Bookings List"
        Me.navBookingsList.Name = "navBookingsList"
        Me.navBookingsList.SmallImage = My.Resources.Resources.navBookings16
        '
        'navCleaningSchedule
        '
        Me.navCleaningSchedule.Caption = "Cleaning Schedule"
        Me.navCleaningSchedule.Name = "navCleaningSchedule"
        Me.navCleaningSchedule.SmallImage = My.Resources.Resources.navCleaning16
        '
        'navTaxReports
        '
        Me.navTaxReports.Caption = "Tax Reports / Processing"
        Me.navTaxReports.Name = "navTaxReports"
        Me.navTaxReports.SmallImage = My.Resources.Resources.navMcSalesTouristTaxReport16
        '
        'navMCinventory
        '
        Me.navMCinventory.Caption = "Inventories"
        Me.navMCinventory.Name = "navMCinventory"
        Me.navMCinventory.SmallImage = My.Resources.Resources.navInventory16
        '
        'navContacts
        '
        Me.navContacts.Caption = "Contacts"
        Me.navContacts.Name = "navContacts"
        Me.navContacts.SmallImage = My.Resources.Resources.navMcContact16
        '
        'navCreditCard
        '
        Me.navCreditCard.Caption = "Credit Card Processing"
        Me.navCreditCard.Name = "navCreditCard"
        Me.navCreditCard.SmallImage = My.Resources.Resources.navMcCCProcessing16
        '
        'navBalanceDueReminders
        '
        Me.navBalanceDueReminders.Caption = "Notifications & Reminders"
        Me.navBalanceDueReminders.Name = "navBalanceDueReminders"
        Me.navBalanceDueReminders.SmallImage = CType(resources.GetObject("navBalanceDueReminders.SmallImage"), System.Drawing.Image)
        '
        'navMCPropertyDetails
        '
        Me.navMCPropertyDetails.Caption = "MC Specific Property Details"
        Me.navMCPropertyDetails.Name = "navMCPropertyDetails"
        Me.navMCPropertyDetails.SmallImage = My.Resources.Resources.navPropertyDetalsIcon16
        '
        'navWorksOrdering
        '
        Me.navWorksOrdering.Caption = "Work Orders"
        Me.navWorksOrdering.Name = "navWorksOrdering"
        Me.navWorksOrdering.SmallImage = My.Resources.Resources.navGeneralWebSettings16
        '
        'navinvoices
        '
        Me.navinvoices.Caption = "Bill payments & Assets"
        Me.navinvoices.Name = "navinvoices"
        Me.navinvoices.SmallImage = My.Resources.Resources.navContactFormV2_16
        '
        'navMCSettings
        '
        Me.navMCSettings.Caption = "General Settings"
        Me.navMCSettings.Name = "navMCSettings"
        Me.navMCSettings.SmallImage = My.Resources.Resources.navGeneralSettings16
        '
        'navCustomReports
        '
        Me.navCustomReports.Caption = "Reporting"
        Me.navCustomReports.Name = "navCustomReports"
        Me.navCustomReports.SmallImage = My.Resources.Resources.navReportWriter16
        '
        'navBackup
        '
        Me.navBackup.Caption = "Copy Data Locally"
        Me.navBackup.Name = "navBackup"
        Me.navBackup.SmallImage = My.Resources.Resources.navBackup16
        '
        'navTemplates
        '
        Me.navTemplates.Caption = "News Letters &  Templates"
        Me.navTemplates.Name = "navTemplates"
        Me.navTemplates.SmallImage = My.Resources.Resources.navEmailTemplate16
        '
        'navBookingAgents
        '
        Me.navBookingAgents.Caption = "SuperSites"
        Me.navBookingAgents.Name = "navBookingAgents"
        Me.navBookingAgents.SmallImage = My.Resources.Resources.navDistributionModule16
        '
        'navCRS
        '
        Me.navCRS.Caption = "Reservation Exchange"
        Me.navCRS.Name = "navCRS"
        Me.navCRS.SmallImage = My.Resources.Resources.navCRS16
        '
        'navAccountingModule
        '
        Me.navAccountingModule.Caption = "Accounting Module"
        Me.navAccountingModule.Name = "navAccountingModule"
        Me.navAccountingModule.SmallImage = CType(resources.GetObject("navAccountingModule.SmallImage"), System.Drawing.Image)
        '
        'navEscrow
        '
        Me.navEscrow.Caption = "Owner Accounts"
        Me.navEscrow.Expanded = True
        Me.navEscrow.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.navEscrowAccounts), New DevExpress.XtraNavBar.NavBarItemLink(Me.navEscrowRecurring), New DevExpress.XtraNavBar.NavBarItemLink(Me.navCleansEscrow), New DevExpress.XtraNavBar.NavBarItemLink(Me.navSetMonthEnd)})
        Me.navEscrow.LargeImage = My.Resources.Resources.navEscrowAccount32
        Me.navEscrow.Name = "navEscrow"
        '
        'navEscrowAccounts
        '
        Me.navEscrowAccounts.Caption = "Owner Account"
        Me.navEscrowAccounts.Name = "navEscrowAccounts"
        Me.navEscrowAccounts.SmallImage = My.Resources.Resources.navEscrowAccount16
        '
        'navEscrowRecurring
        '
        Me.navEscrowRecurring.Caption = "Recurring Charges"
        Me.navEscrowRecurring.Name = "navEscrowRecurring"
        Me.navEscrowRecurring.SmallImage = My.Resources.Resources.navEscrowReccuringPayments16
        '
        'navCleansEscrow
        '
        Me.navCleansEscrow.Caption = "Process Cleans"
        Me.navCleansEscrow.Name = "navCleansEscrow"
        Me.navCleansEscrow.SmallImage = My.Resources.Resources.navCleaning16
        '
        'navSetMonthEnd
        '
        Me.navSetMonthEnd.Caption = "Finalize Month"
        Me.navSetMonthEnd.Name = "navSetMonthEnd"
        Me.navSetMonthEnd.SmallImage = My.Resources.Resources.navFinalizeMonth16
        '
        'navBrochureContactForm
        '
        Me.navBrochureContactForm.Caption = "Live Brochure Contact Form"
        Me.navBrochureContactForm.Name = "navBrochureContactForm"
        Me.navBrochureContactForm.SmallImage = CType(resources.GetObject("navBrochureContactForm.SmallImage"), System.Drawing.Image)
        '
        'navWebLivePreview
        '
        Me.navWebLivePreview.Caption = "Website Live Preview"
        Me.navWebLivePreview.Name = "navWebLivePreview"
        Me.navWebLivePreview.SmallImage = CType(resources.GetObject("navWebLivePreview.SmallImage"), System.Drawing.Image)
        '
        'navLiveBrochurePreview
        '
        Me.navLiveBrochurePreview.Caption = "Live Brochure Preview"
        Me.navLiveBrochurePreview.Name = "navLiveBrochurePreview"
        Me.navLiveBrochurePreview.SmallImage = CType(resources.GetObject("navLiveBrochurePreview.SmallImage"), System.Drawing.Image)
        '
        'CylavioLookAndFeel
        '
        Me.CylavioLookAndFeel.LookAndFeel.SkinName = "Blue"
        '
        'Error1
        '
        Me.Error1.ContainerControl = Me
        '
        'altAlert
        '
        Me.altAlert.AllowHtmlText = True
        Me.altAlert.AppearanceText.Options.UseTextOptions = True
        Me.altAlert.AppearanceText.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        '
        'DockManager1
        '
        Me.DockManager1.AutoHideContainers.AddRange(New DevExpress.XtraBars.Docking.AutoHideContainer() {Me.hideContainerRight})
        Me.DockManager1.Controller = Me.BarAndDockingController1
        Me.DockManager1.Form = Me
        Me.DockManager1.LayoutVersion = "2"
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'SaveTimer
        '
        Me.SaveTimer.Interval = 2000
        '
        'frmCylavio
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me, DevExpress.Utils.DefaultBoolean.[Default])
        Me.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.Appearance.Options.UseBorderColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1682, 894)
        Me.Controls.Add(Me.pnlPanels)
        Me.Controls.Add(Me.webHints)
        Me.Controls.Add(Me.pnlToolBar)
        Me.Controls.Add(Me.pnlSpacerLeft)
        Me.Controls.Add(Me.Nav)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.pnlTopMenu)
        Me.Controls.Add(Me.hideContainerRight)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1280, 800)
        Me.Name = "frmCylavio"
        Me.Ribbon = Me.RibbonControl
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Cylavio Property Manager"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSkin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AppControl.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlToolBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlToolBar.ResumeLayout(False)
        Me.pnlCurrentProperty.ResumeLayout(False)
        Me.pnlCurrentProperty.PerformLayout()
        CType(Me.PL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSPropertyList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSpacerLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlPanels, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTopMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopMenu.ResumeLayout(False)
        CType(Me.pnlTopGraduation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelTopSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTopLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlToolBarRightSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.GridSelectProperty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSelectProperty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hideContainerRight.ResumeLayout(False)
        Me.DockSelectProperty.ResumeLayout(False)
        Me.dpNotifications.ResumeLayout(False)
        Me.ControlContainer1.ResumeLayout(False)
        CType(Me.Nav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSProperty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Error1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusSelectedOwner As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblProgress As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents PBStatus As DevExpress.XtraBars.BarEditItem
    Friend WithEvents PB1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents PropertySelectorStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents AppControl As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BarLinkContainerItem1 As DevExpress.XtraBars.BarLinkContainerItem
    Friend WithEvents LiveWebPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonPreviewMediaPlayer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HyperLinkEdit1 As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents BarButtonQuote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pnlToolBar As DevExpress.XtraEditors.PanelControl
    Private WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAddProperty As System.Windows.Forms.Button
    Private WithEvents lblCurrentPage As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlCurrentProperty As System.Windows.Forms.Panel
    Friend WithEvents btnViewDetailsWebPage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblAddProperty As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDeleteProperty As System.Windows.Forms.Button
    Friend WithEvents btnSaveAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PL As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents BSPropertyList As System.Windows.Forms.BindingSource
    Private WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private WithEvents PLView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents colOwner As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents colProperty As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents colAddress As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents colBookingsOnly As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DefaultToolTipController1 As DevExpress.Utils.DefaultToolTipController
    Private WithEvents pnlSpacerLeft As DevExpress.XtraEditors.PanelControl
    Private WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPanels As DevExpress.XtraEditors.PanelControl
    Private WithEvents pnlTopMenu As DevExpress.XtraEditors.PanelControl
    Private WithEvents pnlTopGraduation As DevExpress.XtraEditors.PanelControl
    Private WithEvents PanelTopSpacer As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnConceptLabs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnWelcomeCenter As DevExpress.XtraEditors.SimpleButton
    Private WithEvents PictureEdit3 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents picTopLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnUserAccount As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuotesManager As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBookingsManager As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnManagementCompany As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPropertyDetails As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnWebsiteEditor As DevExpress.XtraEditors.SimpleButton
    Private WithEvents pnlToolBarRightSpacer As DevExpress.XtraEditors.PanelControl
    Friend WithEvents webHints As System.Windows.Forms.WebBrowser
    Private WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Private WithEvents GridSelectProperty As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSelectProperty As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PropertySelector_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PropertySelector_ownername As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PropertySelector_PropertyName As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents hideContainerRight As DevExpress.XtraBars.Docking.AutoHideContainer
    Private WithEvents DockSelectProperty As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents dpNotifications As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer1 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents pnlNotifications As PelveNex.PanelNotifications
    Private WithEvents Nav As DevExpress.XtraNavBar.NavBarControl
    Private WithEvents navGroupUserAccount As DevExpress.XtraNavBar.NavBarGroup
    Private WithEvents navLogOn As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navCreateUser As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navEditAccount As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navOverview As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navUpgrade As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navIP As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navCreditCardDetails As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navAnnouncements As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents navinfoChannel As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navPropertyMap As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navBarSecureTrack As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navAccessControl As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navUserChangeTracking As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents navAboutSecureTrack As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents navPropertyDetailsMenu As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navPropertyAddress As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navBedsBathsSize As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navWorksOrder As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navOwnerEscrow As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navOwnerinventory As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents navUploadedImages As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents navWebsiteSettings As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navWebThemes As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navWebTopParagraph As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navWebBottomParagraph As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navWebMCServices As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navWebContactForm As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navTestimonials As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navEditWebPages As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navWebMetaTags As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navWebDomainName As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navGeneralWebSettings As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navimageLibrary As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents navSpeakingAssistant As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navGoogle As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navViewEnquiries As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navSortProperties As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents navPropertyWebDetails As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navDescriptions As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navimageGallery As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navWebPropertyDisplayOptions As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navMediaPlayerSettings As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nav360 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navEmbedHTML As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents navBookings As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navHideCancelled As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navShowCancelled As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents navQuoteSettings As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navQuote As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navGeneralQuoteSettings As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navEditRates As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navQuoteAdditions As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navSavedQuotes As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents navManageProperties As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navDashBoard As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navManageOwners As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navFutureBookings As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navBookingsList As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navCleaningSchedule As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navTaxReports As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navMCinventory As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navContacts As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navCreditCard As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navBalanceDueReminders As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navMCPropertyDetails As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navWorksOrdering As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navinvoices As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navMCSettings As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navCustomReports As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navBackup As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navTemplates As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navBookingAgents As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navCRS As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navAccountingModule As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents navEscrow As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navEscrowAccounts As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navEscrowRecurring As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navCleansEscrow As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navSetMonthEnd As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents BSProperty As System.Windows.Forms.BindingSource
    Private WithEvents navBrochureContactForm As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents tt1 As System.Windows.Forms.ToolTip
    Friend WithEvents navWebLivePreview As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents navLiveBrochurePreview As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents btnHideTopMenu As DevExpress.XtraBars.BarButtonItem
    Private WithEvents CylavioLookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents barShowGettingStarted As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonDashboard As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SkinChooser As DevExpress.XtraBars.BarEditItem
    Private WithEvents btnToggleNavigationMenu As DevExpress.XtraBars.BarButtonItem
    Private WithEvents cmbSkin As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Private WithEvents Error1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents altAlert As DevExpress.XtraBars.Alerter.AlertControl
    Private WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Private WithEvents lblPropertyCount As DevExpress.XtraBars.BarStaticItem
    Private WithEvents PropertyCount As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnQuickCurrencyConvert As DevExpress.XtraBars.BarButtonItem
    Private WithEvents SaveTimer As System.Windows.Forms.Timer
End Class
