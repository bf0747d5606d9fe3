Partial Class panelAccessControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BSAccessControl = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnDeleteUser = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddUser = New DevExpress.XtraEditors.DropDownButton()
        Me.popupAddItem = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.ckAddAsAdministrator = New DevExpress.XtraEditors.CheckEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.txtNewUserPassword = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNewUsername = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.gridAccessControl = New DevExpress.XtraGrid.GridControl()
        Me.GridViewAccessControl = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repTxt30 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repPassword = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colAdministrator = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlMain = New DevExpress.XtraEditors.PanelControl()
        Me.pnlMainContent = New DevExpress.XtraEditors.PanelControl()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.pnlPropertyWebDetails = New DevExpress.XtraEditors.PanelControl()
        Me.WS_EmbedHTMLCodes = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.WS_Video = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_360Tour = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_MediaPlayerSettings = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_DisplayOptions = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_ImageGallery = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_CommunityDescription = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_Descriptions = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_TMA = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlGeneralWebDetails = New DevExpress.XtraEditors.PanelControl()
        Me.WS_HomepageBottomParagraph = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_PropertySortOrder = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_ViewWebEnquiries = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_WebAnalytics = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_WebImageLibrary = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_GeneralSettings = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_DomainNames = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_SearchEngineOptimization = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_CustomWebPages = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_Testimonials = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_ContactForm = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_MCServicesPage = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_HomepageTopParagraph = New DevExpress.XtraEditors.CheckEdit()
        Me.WS_Themes = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.NavBarGroupControlContainer2 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.pnlManagementCompanyOwnerAccounts = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.MC_FinalizeMonth = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_ProcessCleans = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_RecurringPayments = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_OwnerAccount = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlManagementCompanyRight = New DevExpress.XtraEditors.PanelControl()
        Me.MC_CreditCardProcessing = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_BookingAgents = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_NewsLettersTemplates = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_CopyDataLocally = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_Reporting = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_GeneralSettings = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_BillPaymentAssets = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_WorksOrders = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_MCSpecificPropertyDetails = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlManagementCompanyLeft = New DevExpress.XtraEditors.PanelControl()
        Me.MC_Contacts = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_ScheduleReminders = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_Inventories = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_SalesTouristTaxReports = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_CleaningSchedule = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_BookingsList = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_BookingsSchedule = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_ManageOwners = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_Dashboard = New DevExpress.XtraEditors.CheckEdit()
        Me.MC_TMA = New DevExpress.XtraEditors.CheckEdit()
        Me.NavBarGroupControlContainer3 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.pnlPropertyDetails = New DevExpress.XtraEditors.PanelControl()
        Me.PD_PropertyFeatures = New DevExpress.XtraEditors.CheckEdit()
        Me.PD_PropertyNameLocation = New DevExpress.XtraEditors.CheckEdit()
        Me.PD_TMA = New DevExpress.XtraEditors.CheckEdit()
        Me.NavBarGroupControlContainer4 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.BM_ViewMCOwnerRates = New DevExpress.XtraEditors.CheckEdit()
        Me.BM_TMA = New DevExpress.XtraEditors.CheckEdit()
        Me.NavBarGroupControlContainer5 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.pnlQuotesManager = New DevExpress.XtraEditors.PanelControl()
        Me.QM_CartSettings = New DevExpress.XtraEditors.CheckEdit()
        Me.QM_ViewSavedQuotes = New DevExpress.XtraEditors.CheckEdit()
        Me.QM_EditRates = New DevExpress.XtraEditors.CheckEdit()
        Me.QM_QuoteSettings = New DevExpress.XtraEditors.CheckEdit()
        Me.QM_GetQuote = New DevExpress.XtraEditors.CheckEdit()
        Me.QM_TMA = New DevExpress.XtraEditors.CheckEdit()
        Me.NavBarGroupControlContainer6 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.UA_UserChangeTracking = New DevExpress.XtraEditors.CheckEdit()
        Me.UA_CreditCardDetails = New DevExpress.XtraEditors.CheckEdit()
        Me.UA_IPRestrictions = New DevExpress.XtraEditors.CheckEdit()
        Me.UA_EditAccountDetails = New DevExpress.XtraEditors.CheckEdit()
        Me.UA_CreateNewOwner = New DevExpress.XtraEditors.CheckEdit()
        Me.NavBarGroupControlContainer7 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.ckAllowVoidingOfChecks = New DevExpress.XtraEditors.CheckEdit()
        Me.AllowPhoneEdition = New DevExpress.XtraEditors.CheckEdit()
        Me.AllowOnlineEdition = New DevExpress.XtraEditors.CheckEdit()
        Me.GotoDashboardOnLogon = New DevExpress.XtraEditors.CheckEdit()
        Me.AccessCRS = New DevExpress.XtraEditors.CheckEdit()
        Me.DeleteProperty = New DevExpress.XtraEditors.CheckEdit()
        Me.AddNewProperty = New DevExpress.XtraEditors.CheckEdit()
        Me.NavBarGroup7 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup2 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup3 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup4 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup5 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup6 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.panelButtons = New DevExpress.XtraEditors.PanelControl()
        Me.btnChangePassword = New DevExpress.XtraEditors.DropDownButton()
        Me.popupChangePassword = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.btnCancelChangePassword = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAcceptChangePassword = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPassword = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnRenameUser = New DevExpress.XtraEditors.DropDownButton()
        Me.popupRenameUser = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.btnCancelRenameUser = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAcceptRenameUser = New DevExpress.XtraEditors.SimpleButton()
        Me.txtUsername = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.BSAccessControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupAddItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupAddItem.SuspendLayout()
        CType(Me.ckAddAsAdministrator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewUserPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridAccessControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAccessControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repTxt30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.pnlMainContent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMainContent.SuspendLayout()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl1.SuspendLayout()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        CType(Me.pnlPropertyWebDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPropertyWebDetails.SuspendLayout()
        CType(Me.WS_EmbedHTMLCodes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_Video.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_360Tour.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_MediaPlayerSettings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_DisplayOptions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_ImageGallery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_CommunityDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_Descriptions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_TMA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlGeneralWebDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGeneralWebDetails.SuspendLayout()
        CType(Me.WS_HomepageBottomParagraph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_PropertySortOrder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_ViewWebEnquiries.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_WebAnalytics.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_WebImageLibrary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_GeneralSettings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_DomainNames.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_SearchEngineOptimization.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_CustomWebPages.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_Testimonials.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_ContactForm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_MCServicesPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_HomepageTopParagraph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WS_Themes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer2.SuspendLayout()
        CType(Me.pnlManagementCompanyOwnerAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlManagementCompanyOwnerAccounts.SuspendLayout()
        CType(Me.MC_FinalizeMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_ProcessCleans.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_RecurringPayments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_OwnerAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlManagementCompanyRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlManagementCompanyRight.SuspendLayout()
        CType(Me.MC_CreditCardProcessing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_BookingAgents.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_NewsLettersTemplates.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_CopyDataLocally.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_Reporting.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_GeneralSettings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_BillPaymentAssets.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_WorksOrders.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_MCSpecificPropertyDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlManagementCompanyLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlManagementCompanyLeft.SuspendLayout()
        CType(Me.MC_Contacts.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_ScheduleReminders.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_Inventories.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_SalesTouristTaxReports.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_CleaningSchedule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_BookingsList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_BookingsSchedule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_ManageOwners.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_Dashboard.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MC_TMA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer3.SuspendLayout()
        CType(Me.pnlPropertyDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPropertyDetails.SuspendLayout()
        CType(Me.PD_PropertyFeatures.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PD_PropertyNameLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PD_TMA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer4.SuspendLayout()
        CType(Me.BM_ViewMCOwnerRates.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BM_TMA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer5.SuspendLayout()
        CType(Me.pnlQuotesManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlQuotesManager.SuspendLayout()
        CType(Me.QM_CartSettings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QM_ViewSavedQuotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QM_EditRates.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QM_QuoteSettings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QM_GetQuote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QM_TMA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer6.SuspendLayout()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.UA_UserChangeTracking.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UA_CreditCardDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UA_IPRestrictions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UA_EditAccountDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UA_CreateNewOwner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer7.SuspendLayout()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl9.SuspendLayout()
        CType(Me.ckAllowVoidingOfChecks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllowPhoneEdition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllowOnlineEdition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GotoDashboardOnLogon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccessCRS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteProperty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddNewProperty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.panelButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelButtons.SuspendLayout()
        CType(Me.popupChangePassword, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupChangePassword.SuspendLayout()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupRenameUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupRenameUser.SuspendLayout()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnDeleteUser
        '
        Me.btnDeleteUser.Image = My.Resources.Resources.navDeleteContact16
        Me.btnDeleteUser.Location = New System.Drawing.Point(33, 47)
        Me.btnDeleteUser.Name = "btnDeleteUser"
        Me.btnDeleteUser.Size = New System.Drawing.Size(118, 26)
        Me.btnDeleteUser.TabIndex = 1
        Me.btnDeleteUser.Text = "Delete User"
        '
        'btnAddUser
        '
        Me.btnAddUser.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Hide
        Me.btnAddUser.DropDownControl = Me.popupAddItem
        Me.btnAddUser.Image = My.Resources.Resources.NavCreateUser16
        Me.btnAddUser.Location = New System.Drawing.Point(168, 47)
        Me.btnAddUser.MenuManager = Me.BarManager1
        Me.btnAddUser.Name = "btnAddUser"
        Me.btnAddUser.Size = New System.Drawing.Size(117, 26)
        Me.btnAddUser.TabIndex = 0
        Me.btnAddUser.Text = "Add User"
        '
        'popupAddItem
        '
        Me.popupAddItem.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupAddItem.Controls.Add(Me.btnCancel)
        Me.popupAddItem.Controls.Add(Me.btnAdd)
        Me.popupAddItem.Controls.Add(Me.ckAddAsAdministrator)
        Me.popupAddItem.Controls.Add(Me.txtNewUserPassword)
        Me.popupAddItem.Controls.Add(Me.LabelControl2)
        Me.popupAddItem.Controls.Add(Me.txtNewUsername)
        Me.popupAddItem.Controls.Add(Me.LabelControl1)
        Me.popupAddItem.Location = New System.Drawing.Point(1281, 228)
        Me.popupAddItem.Manager = Me.BarManager1
        Me.popupAddItem.Name = "popupAddItem"
        Me.popupAddItem.Size = New System.Drawing.Size(303, 128)
        Me.popupAddItem.TabIndex = 6
        Me.popupAddItem.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Image = My.Resources.Resources.navCancel16
        Me.btnCancel.Location = New System.Drawing.Point(160, 85)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(60, 26)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'btnAdd
        '
        Me.btnAdd.Image = My.Resources.Resources.NavCreateUser16
        Me.btnAdd.Location = New System.Drawing.Point(226, 85)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(60, 26)
        Me.btnAdd.TabIndex = 5
        Me.btnAdd.Text = "Add"
        '
        'ckAddAsAdministrator
        '
        Me.ckAddAsAdministrator.Location = New System.Drawing.Point(9, 63)
        Me.ckAddAsAdministrator.MenuManager = Me.BarManager1
        Me.ckAddAsAdministrator.Name = "ckAddAsAdministrator"
        Me.ckAddAsAdministrator.Properties.Caption = "Add as Administrator (full access)"
        Me.ckAddAsAdministrator.Size = New System.Drawing.Size(211, 19)
        Me.ckAddAsAdministrator.TabIndex = 4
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1735, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 863)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1735, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 863)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1735, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 863)
        '
        'txtNewUserPassword
        '
        Me.txtNewUserPassword.Location = New System.Drawing.Point(81, 37)
        Me.txtNewUserPassword.MenuManager = Me.BarManager1
        Me.txtNewUserPassword.Name = "txtNewUserPassword"
        Me.txtNewUserPassword.Properties.MaxLength = 15
        Me.txtNewUserPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewUserPassword.Size = New System.Drawing.Size(119, 20)
        Me.txtNewUserPassword.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(11, 40)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Password"
        '
        'txtNewUsername
        '
        Me.txtNewUsername.Location = New System.Drawing.Point(81, 11)
        Me.txtNewUsername.MenuManager = Me.BarManager1
        Me.txtNewUsername.Name = "txtNewUsername"
        Me.txtNewUsername.Properties.MaxLength = 30
        Me.txtNewUsername.Size = New System.Drawing.Size(205, 20)
        Me.txtNewUsername.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(11, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Username"
        '
        'gridAccessControl
        '
        Me.gridAccessControl.DataSource = Me.BSAccessControl
        Me.gridAccessControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridAccessControl.Location = New System.Drawing.Point(0, 0)
        Me.gridAccessControl.MainView = Me.GridViewAccessControl
        Me.gridAccessControl.Name = "gridAccessControl"
        Me.gridAccessControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repPassword, Me.repTxt30, Me.RepositoryItemCheckEdit1})
        Me.gridAccessControl.Size = New System.Drawing.Size(324, 591)
        Me.gridAccessControl.TabIndex = 1
        Me.gridAccessControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAccessControl})
        '
        'GridViewAccessControl
        '
        Me.GridViewAccessControl.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColDescription, Me.GridColumn2, Me.colAdministrator, Me.GridColumn1})
        Me.GridViewAccessControl.GridControl = Me.gridAccessControl
        Me.GridViewAccessControl.Name = "GridViewAccessControl"
        Me.GridViewAccessControl.OptionsCustomization.AllowGroup = False
        Me.GridViewAccessControl.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewAccessControl.OptionsView.ShowGroupPanel = False
        '
        'ColDescription
        '
        Me.ColDescription.Caption = "User / Group"
        Me.ColDescription.ColumnEdit = Me.repTxt30
        Me.ColDescription.FieldName = "Description"
        Me.ColDescription.Name = "ColDescription"
        Me.ColDescription.OptionsColumn.AllowEdit = False
        Me.ColDescription.OptionsColumn.AllowFocus = False
        Me.ColDescription.Visible = True
        Me.ColDescription.VisibleIndex = 0
        Me.ColDescription.Width = 163
        '
        'repTxt30
        '
        Me.repTxt30.AutoHeight = False
        Me.repTxt30.MaxLength = 30
        Me.repTxt30.Name = "repTxt30"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Password"
        Me.GridColumn2.ColumnEdit = Me.repPassword
        Me.GridColumn2.FieldName = "Password"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn2.Width = 90
        '
        'repPassword
        '
        Me.repPassword.AutoHeight = False
        Me.repPassword.Name = "repPassword"
        Me.repPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'colAdministrator
        '
        Me.colAdministrator.AppearanceCell.Options.UseTextOptions = True
        Me.colAdministrator.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAdministrator.AppearanceHeader.Options.UseTextOptions = True
        Me.colAdministrator.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAdministrator.Caption = "Administrator?"
        Me.colAdministrator.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colAdministrator.FieldName = "Administrator"
        Me.colAdministrator.Name = "colAdministrator"
        Me.colAdministrator.OptionsColumn.FixedWidth = True
        Me.colAdministrator.Visible = True
        Me.colAdministrator.VisibleIndex = 1
        Me.colAdministrator.Width = 90
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "Locked?"
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn1.FieldName = "Locked"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.FixedWidth = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 2
        Me.GridColumn1.Width = 60
        '
        'pnlMain
        '
        Me.pnlMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMain.Controls.Add(Me.pnlMainContent)
        Me.pnlMain.Controls.Add(Me.PanelControl1)
        Me.pnlMain.Location = New System.Drawing.Point(14, 13)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1142, 668)
        Me.pnlMain.TabIndex = 11
        '
        'pnlMainContent
        '
        Me.pnlMainContent.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMainContent.Controls.Add(Me.NavBarControl1)
        Me.pnlMainContent.Controls.Add(Me.PanelControl3)
        Me.pnlMainContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMainContent.Location = New System.Drawing.Point(324, 0)
        Me.pnlMainContent.Name = "pnlMainContent"
        Me.pnlMainContent.Size = New System.Drawing.Size(818, 668)
        Me.pnlMainContent.TabIndex = 4
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup1
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer2)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer3)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer4)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer5)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer6)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer7)
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.DragDropFlags = DevExpress.XtraNavBar.NavBarDragDrop.None
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup7, Me.NavBarGroup1, Me.NavBarGroup2, Me.NavBarGroup3, Me.NavBarGroup4, Me.NavBarGroup5, Me.NavBarGroup6})
        Me.NavBarControl1.Location = New System.Drawing.Point(12, 0)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 469
        Me.NavBarControl1.Size = New System.Drawing.Size(387, 668)
        Me.NavBarControl1.SkinExplorerBarViewScrollStyle = DevExpress.XtraNavBar.SkinExplorerBarViewScrollStyle.ScrollBar
        Me.NavBarControl1.TabIndex = 3
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Website Settings"
        Me.NavBarGroup1.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarGroup1.GroupClientHeight = 371
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup1.LargeImage = My.Resources.Resources.webIcon32x32
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Controls.Add(Me.pnlPropertyWebDetails)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.WS_TMA)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.pnlGeneralWebDetails)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(383, 369)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'pnlPropertyWebDetails
        '
        Me.pnlPropertyWebDetails.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlPropertyWebDetails.Controls.Add(Me.WS_EmbedHTMLCodes)
        Me.pnlPropertyWebDetails.Controls.Add(Me.LabelControl7)
        Me.pnlPropertyWebDetails.Controls.Add(Me.WS_Video)
        Me.pnlPropertyWebDetails.Controls.Add(Me.WS_360Tour)
        Me.pnlPropertyWebDetails.Controls.Add(Me.WS_MediaPlayerSettings)
        Me.pnlPropertyWebDetails.Controls.Add(Me.WS_DisplayOptions)
        Me.pnlPropertyWebDetails.Controls.Add(Me.WS_ImageGallery)
        Me.pnlPropertyWebDetails.Controls.Add(Me.WS_CommunityDescription)
        Me.pnlPropertyWebDetails.Controls.Add(Me.WS_Descriptions)
        Me.pnlPropertyWebDetails.Enabled = False
        Me.pnlPropertyWebDetails.Location = New System.Drawing.Point(198, 27)
        Me.pnlPropertyWebDetails.Name = "pnlPropertyWebDetails"
        Me.pnlPropertyWebDetails.Size = New System.Drawing.Size(180, 337)
        Me.pnlPropertyWebDetails.TabIndex = 2
        '
        'WS_EmbedHTMLCodes
        '
        Me.WS_EmbedHTMLCodes.Location = New System.Drawing.Point(3, 179)
        Me.WS_EmbedHTMLCodes.MenuManager = Me.BarManager1
        Me.WS_EmbedHTMLCodes.Name = "WS_EmbedHTMLCodes"
        Me.WS_EmbedHTMLCodes.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_EmbedHTMLCodes.Properties.Appearance.Options.UseImage = True
        Me.WS_EmbedHTMLCodes.Properties.Caption = "Embed HTML Codes"
        Me.WS_EmbedHTMLCodes.Size = New System.Drawing.Size(124, 19)
        Me.WS_EmbedHTMLCodes.TabIndex = 22
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(5, 5)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(102, 13)
        Me.LabelControl7.TabIndex = 21
        Me.LabelControl7.Text = "Property Web Details"
        '
        'WS_Video
        '
        Me.WS_Video.Location = New System.Drawing.Point(3, 157)
        Me.WS_Video.MenuManager = Me.BarManager1
        Me.WS_Video.Name = "WS_Video"
        Me.WS_Video.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_Video.Properties.Appearance.Options.UseImage = True
        Me.WS_Video.Properties.Caption = "Video"
        Me.WS_Video.Size = New System.Drawing.Size(124, 19)
        Me.WS_Video.TabIndex = 19
        '
        'WS_360Tour
        '
        Me.WS_360Tour.Location = New System.Drawing.Point(3, 135)
        Me.WS_360Tour.MenuManager = Me.BarManager1
        Me.WS_360Tour.Name = "WS_360Tour"
        Me.WS_360Tour.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_360Tour.Properties.Appearance.Options.UseImage = True
        Me.WS_360Tour.Properties.Caption = "360 Tour"
        Me.WS_360Tour.Size = New System.Drawing.Size(166, 19)
        Me.WS_360Tour.TabIndex = 18
        '
        'WS_MediaPlayerSettings
        '
        Me.WS_MediaPlayerSettings.Location = New System.Drawing.Point(3, 113)
        Me.WS_MediaPlayerSettings.MenuManager = Me.BarManager1
        Me.WS_MediaPlayerSettings.Name = "WS_MediaPlayerSettings"
        Me.WS_MediaPlayerSettings.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_MediaPlayerSettings.Properties.Appearance.Options.UseImage = True
        Me.WS_MediaPlayerSettings.Properties.Caption = "Media Player Settings"
        Me.WS_MediaPlayerSettings.Size = New System.Drawing.Size(139, 19)
        Me.WS_MediaPlayerSettings.TabIndex = 17
        '
        'WS_DisplayOptions
        '
        Me.WS_DisplayOptions.Location = New System.Drawing.Point(3, 91)
        Me.WS_DisplayOptions.MenuManager = Me.BarManager1
        Me.WS_DisplayOptions.Name = "WS_DisplayOptions"
        Me.WS_DisplayOptions.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_DisplayOptions.Properties.Appearance.Options.UseImage = True
        Me.WS_DisplayOptions.Properties.Caption = "Display Options"
        Me.WS_DisplayOptions.Size = New System.Drawing.Size(106, 19)
        Me.WS_DisplayOptions.TabIndex = 16
        '
        'WS_ImageGallery
        '
        Me.WS_ImageGallery.Location = New System.Drawing.Point(3, 68)
        Me.WS_ImageGallery.MenuManager = Me.BarManager1
        Me.WS_ImageGallery.Name = "WS_ImageGallery"
        Me.WS_ImageGallery.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_ImageGallery.Properties.Appearance.Options.UseImage = True
        Me.WS_ImageGallery.Properties.Caption = "Image Gallery"
        Me.WS_ImageGallery.Size = New System.Drawing.Size(124, 19)
        Me.WS_ImageGallery.TabIndex = 14
        '
        'WS_CommunityDescription
        '
        Me.WS_CommunityDescription.Location = New System.Drawing.Point(3, 46)
        Me.WS_CommunityDescription.MenuManager = Me.BarManager1
        Me.WS_CommunityDescription.Name = "WS_CommunityDescription"
        Me.WS_CommunityDescription.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_CommunityDescription.Properties.Appearance.Options.UseImage = True
        Me.WS_CommunityDescription.Properties.Caption = "Community Description"
        Me.WS_CommunityDescription.Size = New System.Drawing.Size(171, 19)
        Me.WS_CommunityDescription.TabIndex = 13
        '
        'WS_Descriptions
        '
        Me.WS_Descriptions.Location = New System.Drawing.Point(3, 24)
        Me.WS_Descriptions.MenuManager = Me.BarManager1
        Me.WS_Descriptions.Name = "WS_Descriptions"
        Me.WS_Descriptions.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_Descriptions.Properties.Appearance.Options.UseImage = True
        Me.WS_Descriptions.Properties.Caption = "Descriptions"
        Me.WS_Descriptions.Size = New System.Drawing.Size(171, 19)
        Me.WS_Descriptions.TabIndex = 12
        '
        'WS_TMA
        '
        Me.WS_TMA.Location = New System.Drawing.Point(3, 3)
        Me.WS_TMA.MenuManager = Me.BarManager1
        Me.WS_TMA.Name = "WS_TMA"
        Me.WS_TMA.Properties.Caption = "Top menu access?"
        Me.WS_TMA.Size = New System.Drawing.Size(134, 19)
        Me.WS_TMA.TabIndex = 0
        '
        'pnlGeneralWebDetails
        '
        Me.pnlGeneralWebDetails.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlGeneralWebDetails.Controls.Add(Me.WS_HomepageBottomParagraph)
        Me.pnlGeneralWebDetails.Controls.Add(Me.WS_PropertySortOrder)
        Me.pnlGeneralWebDetails.Controls.Add(Me.WS_ViewWebEnquiries)
        Me.pnlGeneralWebDetails.Controls.Add(Me.WS_WebAnalytics)
        Me.pnlGeneralWebDetails.Controls.Add(Me.WS_WebImageLibrary)
        Me.pnlGeneralWebDetails.Controls.Add(Me.WS_GeneralSettings)
        Me.pnlGeneralWebDetails.Controls.Add(Me.WS_DomainNames)
        Me.pnlGeneralWebDetails.Controls.Add(Me.WS_SearchEngineOptimization)
        Me.pnlGeneralWebDetails.Controls.Add(Me.WS_CustomWebPages)
        Me.pnlGeneralWebDetails.Controls.Add(Me.WS_Testimonials)
        Me.pnlGeneralWebDetails.Controls.Add(Me.WS_ContactForm)
        Me.pnlGeneralWebDetails.Controls.Add(Me.WS_MCServicesPage)
        Me.pnlGeneralWebDetails.Controls.Add(Me.WS_HomepageTopParagraph)
        Me.pnlGeneralWebDetails.Controls.Add(Me.WS_Themes)
        Me.pnlGeneralWebDetails.Controls.Add(Me.LabelControl6)
        Me.pnlGeneralWebDetails.Enabled = False
        Me.pnlGeneralWebDetails.Location = New System.Drawing.Point(10, 27)
        Me.pnlGeneralWebDetails.Name = "pnlGeneralWebDetails"
        Me.pnlGeneralWebDetails.Size = New System.Drawing.Size(180, 337)
        Me.pnlGeneralWebDetails.TabIndex = 1
        '
        'WS_HomepageBottomParagraph
        '
        Me.WS_HomepageBottomParagraph.Location = New System.Drawing.Point(6, 68)
        Me.WS_HomepageBottomParagraph.MenuManager = Me.BarManager1
        Me.WS_HomepageBottomParagraph.Name = "WS_HomepageBottomParagraph"
        Me.WS_HomepageBottomParagraph.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_HomepageBottomParagraph.Properties.Appearance.Options.UseImage = True
        Me.WS_HomepageBottomParagraph.Properties.Caption = "Homepage Bottom Paragraph"
        Me.WS_HomepageBottomParagraph.Size = New System.Drawing.Size(173, 19)
        Me.WS_HomepageBottomParagraph.TabIndex = 16
        '
        'WS_PropertySortOrder
        '
        Me.WS_PropertySortOrder.Location = New System.Drawing.Point(6, 310)
        Me.WS_PropertySortOrder.MenuManager = Me.BarManager1
        Me.WS_PropertySortOrder.Name = "WS_PropertySortOrder"
        Me.WS_PropertySortOrder.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_PropertySortOrder.Properties.Appearance.Options.UseImage = True
        Me.WS_PropertySortOrder.Properties.Caption = "Property Sort Order"
        Me.WS_PropertySortOrder.Size = New System.Drawing.Size(134, 19)
        Me.WS_PropertySortOrder.TabIndex = 15
        '
        'WS_ViewWebEnquiries
        '
        Me.WS_ViewWebEnquiries.Location = New System.Drawing.Point(6, 288)
        Me.WS_ViewWebEnquiries.MenuManager = Me.BarManager1
        Me.WS_ViewWebEnquiries.Name = "WS_ViewWebEnquiries"
        Me.WS_ViewWebEnquiries.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_ViewWebEnquiries.Properties.Appearance.Options.UseImage = True
        Me.WS_ViewWebEnquiries.Properties.Caption = "View Web Enquiries"
        Me.WS_ViewWebEnquiries.Size = New System.Drawing.Size(134, 19)
        Me.WS_ViewWebEnquiries.TabIndex = 14
        '
        'WS_WebAnalytics
        '
        Me.WS_WebAnalytics.Location = New System.Drawing.Point(6, 266)
        Me.WS_WebAnalytics.MenuManager = Me.BarManager1
        Me.WS_WebAnalytics.Name = "WS_WebAnalytics"
        Me.WS_WebAnalytics.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_WebAnalytics.Properties.Appearance.Options.UseImage = True
        Me.WS_WebAnalytics.Properties.Caption = "Web Analytics"
        Me.WS_WebAnalytics.Size = New System.Drawing.Size(121, 19)
        Me.WS_WebAnalytics.TabIndex = 13
        '
        'WS_WebImageLibrary
        '
        Me.WS_WebImageLibrary.Location = New System.Drawing.Point(6, 244)
        Me.WS_WebImageLibrary.MenuManager = Me.BarManager1
        Me.WS_WebImageLibrary.Name = "WS_WebImageLibrary"
        Me.WS_WebImageLibrary.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_WebImageLibrary.Properties.Appearance.Options.UseImage = True
        Me.WS_WebImageLibrary.Properties.Caption = "Web Image Library"
        Me.WS_WebImageLibrary.Size = New System.Drawing.Size(121, 19)
        Me.WS_WebImageLibrary.TabIndex = 12
        '
        'WS_GeneralSettings
        '
        Me.WS_GeneralSettings.Location = New System.Drawing.Point(6, 222)
        Me.WS_GeneralSettings.MenuManager = Me.BarManager1
        Me.WS_GeneralSettings.Name = "WS_GeneralSettings"
        Me.WS_GeneralSettings.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_GeneralSettings.Properties.Appearance.Options.UseImage = True
        Me.WS_GeneralSettings.Properties.Caption = "General Settings"
        Me.WS_GeneralSettings.Size = New System.Drawing.Size(121, 19)
        Me.WS_GeneralSettings.TabIndex = 11
        '
        'WS_DomainNames
        '
        Me.WS_DomainNames.Location = New System.Drawing.Point(6, 200)
        Me.WS_DomainNames.MenuManager = Me.BarManager1
        Me.WS_DomainNames.Name = "WS_DomainNames"
        Me.WS_DomainNames.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_DomainNames.Properties.Appearance.Options.UseImage = True
        Me.WS_DomainNames.Properties.Caption = "Domain Names"
        Me.WS_DomainNames.Size = New System.Drawing.Size(106, 19)
        Me.WS_DomainNames.TabIndex = 10
        '
        'WS_SearchEngineOptimization
        '
        Me.WS_SearchEngineOptimization.Location = New System.Drawing.Point(6, 178)
        Me.WS_SearchEngineOptimization.MenuManager = Me.BarManager1
        Me.WS_SearchEngineOptimization.Name = "WS_SearchEngineOptimization"
        Me.WS_SearchEngineOptimization.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_SearchEngineOptimization.Properties.Appearance.Options.UseImage = True
        Me.WS_SearchEngineOptimization.Properties.Caption = "Search Engine Optimization"
        Me.WS_SearchEngineOptimization.Size = New System.Drawing.Size(159, 19)
        Me.WS_SearchEngineOptimization.TabIndex = 9
        '
        'WS_CustomWebPages
        '
        Me.WS_CustomWebPages.Location = New System.Drawing.Point(6, 156)
        Me.WS_CustomWebPages.MenuManager = Me.BarManager1
        Me.WS_CustomWebPages.Name = "WS_CustomWebPages"
        Me.WS_CustomWebPages.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_CustomWebPages.Properties.Appearance.Options.UseImage = True
        Me.WS_CustomWebPages.Properties.Caption = "Custom Web Pages"
        Me.WS_CustomWebPages.Size = New System.Drawing.Size(134, 19)
        Me.WS_CustomWebPages.TabIndex = 8
        '
        'WS_Testimonials
        '
        Me.WS_Testimonials.Location = New System.Drawing.Point(6, 134)
        Me.WS_Testimonials.MenuManager = Me.BarManager1
        Me.WS_Testimonials.Name = "WS_Testimonials"
        Me.WS_Testimonials.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_Testimonials.Properties.Appearance.Options.UseImage = True
        Me.WS_Testimonials.Properties.Caption = "Testimonials"
        Me.WS_Testimonials.Size = New System.Drawing.Size(121, 19)
        Me.WS_Testimonials.TabIndex = 7
        '
        'WS_ContactForm
        '
        Me.WS_ContactForm.Location = New System.Drawing.Point(6, 112)
        Me.WS_ContactForm.MenuManager = Me.BarManager1
        Me.WS_ContactForm.Name = "WS_ContactForm"
        Me.WS_ContactForm.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_ContactForm.Properties.Appearance.Options.UseImage = True
        Me.WS_ContactForm.Properties.Caption = "Contact Form"
        Me.WS_ContactForm.Size = New System.Drawing.Size(121, 19)
        Me.WS_ContactForm.TabIndex = 6
        '
        'WS_MCServicesPage
        '
        Me.WS_MCServicesPage.Location = New System.Drawing.Point(6, 90)
        Me.WS_MCServicesPage.MenuManager = Me.BarManager1
        Me.WS_MCServicesPage.Name = "WS_MCServicesPage"
        Me.WS_MCServicesPage.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_MCServicesPage.Properties.Appearance.Options.UseImage = True
        Me.WS_MCServicesPage.Properties.Caption = "MC Services Page"
        Me.WS_MCServicesPage.Size = New System.Drawing.Size(134, 19)
        Me.WS_MCServicesPage.TabIndex = 5
        '
        'WS_HomepageTopParagraph
        '
        Me.WS_HomepageTopParagraph.Location = New System.Drawing.Point(6, 46)
        Me.WS_HomepageTopParagraph.MenuManager = Me.BarManager1
        Me.WS_HomepageTopParagraph.Name = "WS_HomepageTopParagraph"
        Me.WS_HomepageTopParagraph.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_HomepageTopParagraph.Properties.Appearance.Options.UseImage = True
        Me.WS_HomepageTopParagraph.Properties.Caption = "Homepage Top Paragraph"
        Me.WS_HomepageTopParagraph.Size = New System.Drawing.Size(159, 19)
        Me.WS_HomepageTopParagraph.TabIndex = 4
        '
        'WS_Themes
        '
        Me.WS_Themes.Location = New System.Drawing.Point(6, 24)
        Me.WS_Themes.MenuManager = Me.BarManager1
        Me.WS_Themes.Name = "WS_Themes"
        Me.WS_Themes.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.WS_Themes.Properties.Appearance.Options.UseImage = True
        Me.WS_Themes.Properties.Caption = "Themes"
        Me.WS_Themes.Size = New System.Drawing.Size(106, 19)
        Me.WS_Themes.TabIndex = 3
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(3, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl6.TabIndex = 2
        Me.LabelControl6.Text = "General Web Details"
        '
        'NavBarGroupControlContainer2
        '
        Me.NavBarGroupControlContainer2.Controls.Add(Me.pnlManagementCompanyOwnerAccounts)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.pnlManagementCompanyRight)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.pnlManagementCompanyLeft)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.MC_TMA)
        Me.NavBarGroupControlContainer2.Name = "NavBarGroupControlContainer2"
        Me.NavBarGroupControlContainer2.Size = New System.Drawing.Size(379, 361)
        Me.NavBarGroupControlContainer2.TabIndex = 1
        '
        'pnlManagementCompanyOwnerAccounts
        '
        Me.pnlManagementCompanyOwnerAccounts.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlManagementCompanyOwnerAccounts.Controls.Add(Me.LabelControl8)
        Me.pnlManagementCompanyOwnerAccounts.Controls.Add(Me.MC_FinalizeMonth)
        Me.pnlManagementCompanyOwnerAccounts.Controls.Add(Me.MC_ProcessCleans)
        Me.pnlManagementCompanyOwnerAccounts.Controls.Add(Me.MC_RecurringPayments)
        Me.pnlManagementCompanyOwnerAccounts.Controls.Add(Me.MC_OwnerAccount)
        Me.pnlManagementCompanyOwnerAccounts.Enabled = False
        Me.pnlManagementCompanyOwnerAccounts.Location = New System.Drawing.Point(10, 246)
        Me.pnlManagementCompanyOwnerAccounts.Name = "pnlManagementCompanyOwnerAccounts"
        Me.pnlManagementCompanyOwnerAccounts.Size = New System.Drawing.Size(180, 113)
        Me.pnlManagementCompanyOwnerAccounts.TabIndex = 5
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(9, 6)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl8.TabIndex = 7
        Me.LabelControl8.Text = "Owner Accounts Menu"
        '
        'MC_FinalizeMonth
        '
        Me.MC_FinalizeMonth.Location = New System.Drawing.Point(6, 91)
        Me.MC_FinalizeMonth.MenuManager = Me.BarManager1
        Me.MC_FinalizeMonth.Name = "MC_FinalizeMonth"
        Me.MC_FinalizeMonth.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_FinalizeMonth.Properties.Appearance.Options.UseImage = True
        Me.MC_FinalizeMonth.Properties.Caption = "Finalize Month"
        Me.MC_FinalizeMonth.Size = New System.Drawing.Size(163, 19)
        Me.MC_FinalizeMonth.TabIndex = 6
        '
        'MC_ProcessCleans
        '
        Me.MC_ProcessCleans.Location = New System.Drawing.Point(6, 69)
        Me.MC_ProcessCleans.MenuManager = Me.BarManager1
        Me.MC_ProcessCleans.Name = "MC_ProcessCleans"
        Me.MC_ProcessCleans.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_ProcessCleans.Properties.Appearance.Options.UseImage = True
        Me.MC_ProcessCleans.Properties.Caption = "Process Cleans"
        Me.MC_ProcessCleans.Size = New System.Drawing.Size(171, 19)
        Me.MC_ProcessCleans.TabIndex = 5
        '
        'MC_RecurringPayments
        '
        Me.MC_RecurringPayments.Location = New System.Drawing.Point(6, 47)
        Me.MC_RecurringPayments.MenuManager = Me.BarManager1
        Me.MC_RecurringPayments.Name = "MC_RecurringPayments"
        Me.MC_RecurringPayments.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_RecurringPayments.Properties.Appearance.Options.UseImage = True
        Me.MC_RecurringPayments.Properties.Caption = "Recurring Payments"
        Me.MC_RecurringPayments.Size = New System.Drawing.Size(163, 19)
        Me.MC_RecurringPayments.TabIndex = 4
        '
        'MC_OwnerAccount
        '
        Me.MC_OwnerAccount.Location = New System.Drawing.Point(6, 25)
        Me.MC_OwnerAccount.MenuManager = Me.BarManager1
        Me.MC_OwnerAccount.Name = "MC_OwnerAccount"
        Me.MC_OwnerAccount.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_OwnerAccount.Properties.Appearance.Options.UseImage = True
        Me.MC_OwnerAccount.Properties.Caption = "Owner Account"
        Me.MC_OwnerAccount.Size = New System.Drawing.Size(171, 19)
        Me.MC_OwnerAccount.TabIndex = 3
        '
        'pnlManagementCompanyRight
        '
        Me.pnlManagementCompanyRight.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlManagementCompanyRight.Controls.Add(Me.MC_CreditCardProcessing)
        Me.pnlManagementCompanyRight.Controls.Add(Me.MC_BookingAgents)
        Me.pnlManagementCompanyRight.Controls.Add(Me.MC_NewsLettersTemplates)
        Me.pnlManagementCompanyRight.Controls.Add(Me.MC_CopyDataLocally)
        Me.pnlManagementCompanyRight.Controls.Add(Me.MC_Reporting)
        Me.pnlManagementCompanyRight.Controls.Add(Me.MC_GeneralSettings)
        Me.pnlManagementCompanyRight.Controls.Add(Me.MC_BillPaymentAssets)
        Me.pnlManagementCompanyRight.Controls.Add(Me.MC_WorksOrders)
        Me.pnlManagementCompanyRight.Controls.Add(Me.MC_MCSpecificPropertyDetails)
        Me.pnlManagementCompanyRight.Enabled = False
        Me.pnlManagementCompanyRight.Location = New System.Drawing.Point(198, 28)
        Me.pnlManagementCompanyRight.Name = "pnlManagementCompanyRight"
        Me.pnlManagementCompanyRight.Size = New System.Drawing.Size(180, 212)
        Me.pnlManagementCompanyRight.TabIndex = 4
        '
        'MC_CreditCardProcessing
        '
        Me.MC_CreditCardProcessing.Location = New System.Drawing.Point(6, 5)
        Me.MC_CreditCardProcessing.MenuManager = Me.BarManager1
        Me.MC_CreditCardProcessing.Name = "MC_CreditCardProcessing"
        Me.MC_CreditCardProcessing.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_CreditCardProcessing.Properties.Appearance.Options.UseImage = True
        Me.MC_CreditCardProcessing.Properties.Caption = "Credit Card Processing"
        Me.MC_CreditCardProcessing.Size = New System.Drawing.Size(152, 19)
        Me.MC_CreditCardProcessing.TabIndex = 12
        '
        'MC_BookingAgents
        '
        Me.MC_BookingAgents.Location = New System.Drawing.Point(6, 181)
        Me.MC_BookingAgents.MenuManager = Me.BarManager1
        Me.MC_BookingAgents.Name = "MC_BookingAgents"
        Me.MC_BookingAgents.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_BookingAgents.Properties.Appearance.Options.UseImage = True
        Me.MC_BookingAgents.Properties.Caption = "Booking Agents"
        Me.MC_BookingAgents.Size = New System.Drawing.Size(171, 19)
        Me.MC_BookingAgents.TabIndex = 10
        '
        'MC_NewsLettersTemplates
        '
        Me.MC_NewsLettersTemplates.Location = New System.Drawing.Point(6, 159)
        Me.MC_NewsLettersTemplates.MenuManager = Me.BarManager1
        Me.MC_NewsLettersTemplates.Name = "MC_NewsLettersTemplates"
        Me.MC_NewsLettersTemplates.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_NewsLettersTemplates.Properties.Appearance.Options.UseImage = True
        Me.MC_NewsLettersTemplates.Properties.Caption = "News Letters && Templates"
        Me.MC_NewsLettersTemplates.Size = New System.Drawing.Size(171, 19)
        Me.MC_NewsLettersTemplates.TabIndex = 9
        '
        'MC_CopyDataLocally
        '
        Me.MC_CopyDataLocally.Location = New System.Drawing.Point(6, 137)
        Me.MC_CopyDataLocally.MenuManager = Me.BarManager1
        Me.MC_CopyDataLocally.Name = "MC_CopyDataLocally"
        Me.MC_CopyDataLocally.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_CopyDataLocally.Properties.Appearance.Options.UseImage = True
        Me.MC_CopyDataLocally.Properties.Caption = "Copy Data Locally"
        Me.MC_CopyDataLocally.Size = New System.Drawing.Size(163, 19)
        Me.MC_CopyDataLocally.TabIndex = 8
        '
        'MC_Reporting
        '
        Me.MC_Reporting.Location = New System.Drawing.Point(6, 115)
        Me.MC_Reporting.MenuManager = Me.BarManager1
        Me.MC_Reporting.Name = "MC_Reporting"
        Me.MC_Reporting.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_Reporting.Properties.Appearance.Options.UseImage = True
        Me.MC_Reporting.Properties.Caption = "Reporting"
        Me.MC_Reporting.Size = New System.Drawing.Size(121, 19)
        Me.MC_Reporting.TabIndex = 7
        '
        'MC_GeneralSettings
        '
        Me.MC_GeneralSettings.Location = New System.Drawing.Point(6, 93)
        Me.MC_GeneralSettings.MenuManager = Me.BarManager1
        Me.MC_GeneralSettings.Name = "MC_GeneralSettings"
        Me.MC_GeneralSettings.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_GeneralSettings.Properties.Appearance.Options.UseImage = True
        Me.MC_GeneralSettings.Properties.Caption = "General Settings"
        Me.MC_GeneralSettings.Size = New System.Drawing.Size(171, 19)
        Me.MC_GeneralSettings.TabIndex = 6
        '
        'MC_BillPaymentAssets
        '
        Me.MC_BillPaymentAssets.Location = New System.Drawing.Point(6, 71)
        Me.MC_BillPaymentAssets.MenuManager = Me.BarManager1
        Me.MC_BillPaymentAssets.Name = "MC_BillPaymentAssets"
        Me.MC_BillPaymentAssets.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_BillPaymentAssets.Properties.Appearance.Options.UseImage = True
        Me.MC_BillPaymentAssets.Properties.Caption = "Bill Payments && Assets"
        Me.MC_BillPaymentAssets.Size = New System.Drawing.Size(152, 19)
        Me.MC_BillPaymentAssets.TabIndex = 5
        '
        'MC_WorksOrders
        '
        Me.MC_WorksOrders.Location = New System.Drawing.Point(6, 49)
        Me.MC_WorksOrders.MenuManager = Me.BarManager1
        Me.MC_WorksOrders.Name = "MC_WorksOrders"
        Me.MC_WorksOrders.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_WorksOrders.Properties.Appearance.Options.UseImage = True
        Me.MC_WorksOrders.Properties.Caption = "Works Orders"
        Me.MC_WorksOrders.Size = New System.Drawing.Size(152, 19)
        Me.MC_WorksOrders.TabIndex = 4
        '
        'MC_MCSpecificPropertyDetails
        '
        Me.MC_MCSpecificPropertyDetails.Location = New System.Drawing.Point(6, 27)
        Me.MC_MCSpecificPropertyDetails.MenuManager = Me.BarManager1
        Me.MC_MCSpecificPropertyDetails.Name = "MC_MCSpecificPropertyDetails"
        Me.MC_MCSpecificPropertyDetails.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_MCSpecificPropertyDetails.Properties.Appearance.Options.UseImage = True
        Me.MC_MCSpecificPropertyDetails.Properties.Caption = "MC Specific Property Details"
        Me.MC_MCSpecificPropertyDetails.Size = New System.Drawing.Size(156, 19)
        Me.MC_MCSpecificPropertyDetails.TabIndex = 3
        '
        'pnlManagementCompanyLeft
        '
        Me.pnlManagementCompanyLeft.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlManagementCompanyLeft.Controls.Add(Me.MC_Contacts)
        Me.pnlManagementCompanyLeft.Controls.Add(Me.MC_ScheduleReminders)
        Me.pnlManagementCompanyLeft.Controls.Add(Me.MC_Inventories)
        Me.pnlManagementCompanyLeft.Controls.Add(Me.MC_SalesTouristTaxReports)
        Me.pnlManagementCompanyLeft.Controls.Add(Me.MC_CleaningSchedule)
        Me.pnlManagementCompanyLeft.Controls.Add(Me.MC_BookingsList)
        Me.pnlManagementCompanyLeft.Controls.Add(Me.MC_BookingsSchedule)
        Me.pnlManagementCompanyLeft.Controls.Add(Me.MC_ManageOwners)
        Me.pnlManagementCompanyLeft.Controls.Add(Me.MC_Dashboard)
        Me.pnlManagementCompanyLeft.Enabled = False
        Me.pnlManagementCompanyLeft.Location = New System.Drawing.Point(10, 28)
        Me.pnlManagementCompanyLeft.Name = "pnlManagementCompanyLeft"
        Me.pnlManagementCompanyLeft.Size = New System.Drawing.Size(180, 212)
        Me.pnlManagementCompanyLeft.TabIndex = 3
        '
        'MC_Contacts
        '
        Me.MC_Contacts.Location = New System.Drawing.Point(6, 181)
        Me.MC_Contacts.MenuManager = Me.BarManager1
        Me.MC_Contacts.Name = "MC_Contacts"
        Me.MC_Contacts.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_Contacts.Properties.Appearance.Options.UseImage = True
        Me.MC_Contacts.Properties.Caption = "Contacts"
        Me.MC_Contacts.Size = New System.Drawing.Size(152, 19)
        Me.MC_Contacts.TabIndex = 11
        '
        'MC_ScheduleReminders
        '
        Me.MC_ScheduleReminders.Location = New System.Drawing.Point(6, 159)
        Me.MC_ScheduleReminders.MenuManager = Me.BarManager1
        Me.MC_ScheduleReminders.Name = "MC_ScheduleReminders"
        Me.MC_ScheduleReminders.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_ScheduleReminders.Properties.Appearance.Options.UseImage = True
        Me.MC_ScheduleReminders.Properties.Caption = "Notifications && Reminders"
        Me.MC_ScheduleReminders.Size = New System.Drawing.Size(163, 19)
        Me.MC_ScheduleReminders.TabIndex = 10
        '
        'MC_Inventories
        '
        Me.MC_Inventories.Location = New System.Drawing.Point(6, 137)
        Me.MC_Inventories.MenuManager = Me.BarManager1
        Me.MC_Inventories.Name = "MC_Inventories"
        Me.MC_Inventories.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_Inventories.Properties.Appearance.Options.UseImage = True
        Me.MC_Inventories.Properties.Caption = "Inventories"
        Me.MC_Inventories.Size = New System.Drawing.Size(163, 19)
        Me.MC_Inventories.TabIndex = 9
        '
        'MC_SalesTouristTaxReports
        '
        Me.MC_SalesTouristTaxReports.Location = New System.Drawing.Point(6, 115)
        Me.MC_SalesTouristTaxReports.MenuManager = Me.BarManager1
        Me.MC_SalesTouristTaxReports.Name = "MC_SalesTouristTaxReports"
        Me.MC_SalesTouristTaxReports.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_SalesTouristTaxReports.Properties.Appearance.Options.UseImage = True
        Me.MC_SalesTouristTaxReports.Properties.Caption = "Tax Reports / Processing"
        Me.MC_SalesTouristTaxReports.Size = New System.Drawing.Size(163, 19)
        Me.MC_SalesTouristTaxReports.TabIndex = 8
        '
        'MC_CleaningSchedule
        '
        Me.MC_CleaningSchedule.Location = New System.Drawing.Point(6, 93)
        Me.MC_CleaningSchedule.MenuManager = Me.BarManager1
        Me.MC_CleaningSchedule.Name = "MC_CleaningSchedule"
        Me.MC_CleaningSchedule.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_CleaningSchedule.Properties.Appearance.Options.UseImage = True
        Me.MC_CleaningSchedule.Properties.Caption = "Cleaning Schedule"
        Me.MC_CleaningSchedule.Size = New System.Drawing.Size(121, 19)
        Me.MC_CleaningSchedule.TabIndex = 7
        '
        'MC_BookingsList
        '
        Me.MC_BookingsList.Location = New System.Drawing.Point(6, 71)
        Me.MC_BookingsList.MenuManager = Me.BarManager1
        Me.MC_BookingsList.Name = "MC_BookingsList"
        Me.MC_BookingsList.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_BookingsList.Properties.Appearance.Options.UseImage = True
        Me.MC_BookingsList.Properties.Caption = "Bookings List"
        Me.MC_BookingsList.Size = New System.Drawing.Size(171, 19)
        Me.MC_BookingsList.TabIndex = 6
        '
        'MC_BookingsSchedule
        '
        Me.MC_BookingsSchedule.Location = New System.Drawing.Point(6, 49)
        Me.MC_BookingsSchedule.MenuManager = Me.BarManager1
        Me.MC_BookingsSchedule.Name = "MC_BookingsSchedule"
        Me.MC_BookingsSchedule.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_BookingsSchedule.Properties.Appearance.Options.UseImage = True
        Me.MC_BookingsSchedule.Properties.Caption = "Bookings Schedule"
        Me.MC_BookingsSchedule.Size = New System.Drawing.Size(152, 19)
        Me.MC_BookingsSchedule.TabIndex = 5
        '
        'MC_ManageOwners
        '
        Me.MC_ManageOwners.Location = New System.Drawing.Point(6, 27)
        Me.MC_ManageOwners.MenuManager = Me.BarManager1
        Me.MC_ManageOwners.Name = "MC_ManageOwners"
        Me.MC_ManageOwners.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_ManageOwners.Properties.Appearance.Options.UseImage = True
        Me.MC_ManageOwners.Properties.Caption = "Manage Owners"
        Me.MC_ManageOwners.Size = New System.Drawing.Size(152, 19)
        Me.MC_ManageOwners.TabIndex = 4
        '
        'MC_Dashboard
        '
        Me.MC_Dashboard.Location = New System.Drawing.Point(6, 5)
        Me.MC_Dashboard.MenuManager = Me.BarManager1
        Me.MC_Dashboard.Name = "MC_Dashboard"
        Me.MC_Dashboard.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.MC_Dashboard.Properties.Appearance.Options.UseImage = True
        Me.MC_Dashboard.Properties.Caption = "Dashboard"
        Me.MC_Dashboard.Size = New System.Drawing.Size(156, 19)
        Me.MC_Dashboard.TabIndex = 3
        '
        'MC_TMA
        '
        Me.MC_TMA.Location = New System.Drawing.Point(3, 3)
        Me.MC_TMA.MenuManager = Me.BarManager1
        Me.MC_TMA.Name = "MC_TMA"
        Me.MC_TMA.Properties.Caption = "Top menu access?"
        Me.MC_TMA.Size = New System.Drawing.Size(134, 19)
        Me.MC_TMA.TabIndex = 2
        '
        'NavBarGroupControlContainer3
        '
        Me.NavBarGroupControlContainer3.Controls.Add(Me.pnlPropertyDetails)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.PD_TMA)
        Me.NavBarGroupControlContainer3.Name = "NavBarGroupControlContainer3"
        Me.NavBarGroupControlContainer3.Size = New System.Drawing.Size(383, 82)
        Me.NavBarGroupControlContainer3.TabIndex = 2
        '
        'pnlPropertyDetails
        '
        Me.pnlPropertyDetails.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlPropertyDetails.Controls.Add(Me.PD_PropertyFeatures)
        Me.pnlPropertyDetails.Controls.Add(Me.PD_PropertyNameLocation)
        Me.pnlPropertyDetails.Enabled = False
        Me.pnlPropertyDetails.Location = New System.Drawing.Point(10, 28)
        Me.pnlPropertyDetails.Name = "pnlPropertyDetails"
        Me.pnlPropertyDetails.Size = New System.Drawing.Size(180, 48)
        Me.pnlPropertyDetails.TabIndex = 2
        '
        'PD_PropertyFeatures
        '
        Me.PD_PropertyFeatures.Location = New System.Drawing.Point(6, 25)
        Me.PD_PropertyFeatures.MenuManager = Me.BarManager1
        Me.PD_PropertyFeatures.Name = "PD_PropertyFeatures"
        Me.PD_PropertyFeatures.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.PD_PropertyFeatures.Properties.Appearance.Options.UseImage = True
        Me.PD_PropertyFeatures.Properties.Caption = "Property Features"
        Me.PD_PropertyFeatures.Size = New System.Drawing.Size(163, 19)
        Me.PD_PropertyFeatures.TabIndex = 4
        '
        'PD_PropertyNameLocation
        '
        Me.PD_PropertyNameLocation.Location = New System.Drawing.Point(6, 3)
        Me.PD_PropertyNameLocation.MenuManager = Me.BarManager1
        Me.PD_PropertyNameLocation.Name = "PD_PropertyNameLocation"
        Me.PD_PropertyNameLocation.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.PD_PropertyNameLocation.Properties.Appearance.Options.UseImage = True
        Me.PD_PropertyNameLocation.Properties.Caption = "Property Name / Location"
        Me.PD_PropertyNameLocation.Size = New System.Drawing.Size(171, 19)
        Me.PD_PropertyNameLocation.TabIndex = 3
        '
        'PD_TMA
        '
        Me.PD_TMA.Location = New System.Drawing.Point(3, 3)
        Me.PD_TMA.MenuManager = Me.BarManager1
        Me.PD_TMA.Name = "PD_TMA"
        Me.PD_TMA.Properties.Caption = "Top menu access?"
        Me.PD_TMA.Size = New System.Drawing.Size(134, 19)
        Me.PD_TMA.TabIndex = 1
        '
        'NavBarGroupControlContainer4
        '
        Me.NavBarGroupControlContainer4.Controls.Add(Me.BM_ViewMCOwnerRates)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.BM_TMA)
        Me.NavBarGroupControlContainer4.Name = "NavBarGroupControlContainer4"
        Me.NavBarGroupControlContainer4.Size = New System.Drawing.Size(379, 52)
        Me.NavBarGroupControlContainer4.TabIndex = 3
        '
        'BM_ViewMCOwnerRates
        '
        Me.BM_ViewMCOwnerRates.Location = New System.Drawing.Point(3, 28)
        Me.BM_ViewMCOwnerRates.MenuManager = Me.BarManager1
        Me.BM_ViewMCOwnerRates.Name = "BM_ViewMCOwnerRates"
        Me.BM_ViewMCOwnerRates.Properties.Caption = "View MC / Owner Rates?"
        Me.BM_ViewMCOwnerRates.Size = New System.Drawing.Size(134, 19)
        Me.BM_ViewMCOwnerRates.TabIndex = 3
        '
        'BM_TMA
        '
        Me.BM_TMA.Location = New System.Drawing.Point(3, 3)
        Me.BM_TMA.MenuManager = Me.BarManager1
        Me.BM_TMA.Name = "BM_TMA"
        Me.BM_TMA.Properties.Caption = "Top menu access?"
        Me.BM_TMA.Size = New System.Drawing.Size(134, 19)
        Me.BM_TMA.TabIndex = 2
        '
        'NavBarGroupControlContainer5
        '
        Me.NavBarGroupControlContainer5.Controls.Add(Me.pnlQuotesManager)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.QM_TMA)
        Me.NavBarGroupControlContainer5.Name = "NavBarGroupControlContainer5"
        Me.NavBarGroupControlContainer5.Size = New System.Drawing.Size(379, 141)
        Me.NavBarGroupControlContainer5.TabIndex = 4
        '
        'pnlQuotesManager
        '
        Me.pnlQuotesManager.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlQuotesManager.Controls.Add(Me.QM_CartSettings)
        Me.pnlQuotesManager.Controls.Add(Me.QM_ViewSavedQuotes)
        Me.pnlQuotesManager.Controls.Add(Me.QM_EditRates)
        Me.pnlQuotesManager.Controls.Add(Me.QM_QuoteSettings)
        Me.pnlQuotesManager.Controls.Add(Me.QM_GetQuote)
        Me.pnlQuotesManager.Enabled = False
        Me.pnlQuotesManager.Location = New System.Drawing.Point(10, 28)
        Me.pnlQuotesManager.Name = "pnlQuotesManager"
        Me.pnlQuotesManager.Size = New System.Drawing.Size(180, 113)
        Me.pnlQuotesManager.TabIndex = 6
        '
        'QM_CartSettings
        '
        Me.QM_CartSettings.Location = New System.Drawing.Point(6, 69)
        Me.QM_CartSettings.MenuManager = Me.BarManager1
        Me.QM_CartSettings.Name = "QM_CartSettings"
        Me.QM_CartSettings.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.QM_CartSettings.Properties.Appearance.Options.UseImage = True
        Me.QM_CartSettings.Properties.Caption = "Cart Settings"
        Me.QM_CartSettings.Size = New System.Drawing.Size(171, 19)
        Me.QM_CartSettings.TabIndex = 7
        '
        'QM_ViewSavedQuotes
        '
        Me.QM_ViewSavedQuotes.Location = New System.Drawing.Point(6, 91)
        Me.QM_ViewSavedQuotes.MenuManager = Me.BarManager1
        Me.QM_ViewSavedQuotes.Name = "QM_ViewSavedQuotes"
        Me.QM_ViewSavedQuotes.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.QM_ViewSavedQuotes.Properties.Appearance.Options.UseImage = True
        Me.QM_ViewSavedQuotes.Properties.Caption = "View Saved Quotes"
        Me.QM_ViewSavedQuotes.Size = New System.Drawing.Size(163, 19)
        Me.QM_ViewSavedQuotes.TabIndex = 6
        '
        'QM_EditRates
        '
        Me.QM_EditRates.Location = New System.Drawing.Point(6, 47)
        Me.QM_EditRates.MenuManager = Me.BarManager1
        Me.QM_EditRates.Name = "QM_EditRates"
        Me.QM_EditRates.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.QM_EditRates.Properties.Appearance.Options.UseImage = True
        Me.QM_EditRates.Properties.Caption = "Edit Rates"
        Me.QM_EditRates.Size = New System.Drawing.Size(171, 19)
        Me.QM_EditRates.TabIndex = 5
        '
        'QM_QuoteSettings
        '
        Me.QM_QuoteSettings.Location = New System.Drawing.Point(6, 25)
        Me.QM_QuoteSettings.MenuManager = Me.BarManager1
        Me.QM_QuoteSettings.Name = "QM_QuoteSettings"
        Me.QM_QuoteSettings.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.QM_QuoteSettings.Properties.Appearance.Options.UseImage = True
        Me.QM_QuoteSettings.Properties.Caption = "Quote Settings"
        Me.QM_QuoteSettings.Size = New System.Drawing.Size(163, 19)
        Me.QM_QuoteSettings.TabIndex = 4
        '
        'QM_GetQuote
        '
        Me.QM_GetQuote.Location = New System.Drawing.Point(6, 3)
        Me.QM_GetQuote.MenuManager = Me.BarManager1
        Me.QM_GetQuote.Name = "QM_GetQuote"
        Me.QM_GetQuote.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.QM_GetQuote.Properties.Appearance.Options.UseImage = True
        Me.QM_GetQuote.Properties.Caption = "Get Quote"
        Me.QM_GetQuote.Size = New System.Drawing.Size(171, 19)
        Me.QM_GetQuote.TabIndex = 3
        '
        'QM_TMA
        '
        Me.QM_TMA.Location = New System.Drawing.Point(3, 3)
        Me.QM_TMA.MenuManager = Me.BarManager1
        Me.QM_TMA.Name = "QM_TMA"
        Me.QM_TMA.Properties.Caption = "Top menu access?"
        Me.QM_TMA.Size = New System.Drawing.Size(134, 19)
        Me.QM_TMA.TabIndex = 2
        '
        'NavBarGroupControlContainer6
        '
        Me.NavBarGroupControlContainer6.Controls.Add(Me.PanelControl8)
        Me.NavBarGroupControlContainer6.Name = "NavBarGroupControlContainer6"
        Me.NavBarGroupControlContainer6.Size = New System.Drawing.Size(379, 177)
        Me.NavBarGroupControlContainer6.TabIndex = 5
        '
        'PanelControl8
        '
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.UA_UserChangeTracking)
        Me.PanelControl8.Controls.Add(Me.UA_CreditCardDetails)
        Me.PanelControl8.Controls.Add(Me.UA_IPRestrictions)
        Me.PanelControl8.Controls.Add(Me.UA_EditAccountDetails)
        Me.PanelControl8.Controls.Add(Me.UA_CreateNewOwner)
        Me.PanelControl8.Location = New System.Drawing.Point(10, 5)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(180, 115)
        Me.PanelControl8.TabIndex = 7
        '
        'UA_UserChangeTracking
        '
        Me.UA_UserChangeTracking.Location = New System.Drawing.Point(6, 25)
        Me.UA_UserChangeTracking.MenuManager = Me.BarManager1
        Me.UA_UserChangeTracking.Name = "UA_UserChangeTracking"
        Me.UA_UserChangeTracking.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.UA_UserChangeTracking.Properties.Appearance.Options.UseImage = True
        Me.UA_UserChangeTracking.Properties.Caption = "User / Change Tracking"
        Me.UA_UserChangeTracking.Size = New System.Drawing.Size(171, 19)
        Me.UA_UserChangeTracking.TabIndex = 7
        '
        'UA_CreditCardDetails
        '
        Me.UA_CreditCardDetails.Location = New System.Drawing.Point(6, 91)
        Me.UA_CreditCardDetails.MenuManager = Me.BarManager1
        Me.UA_CreditCardDetails.Name = "UA_CreditCardDetails"
        Me.UA_CreditCardDetails.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.UA_CreditCardDetails.Properties.Appearance.Options.UseImage = True
        Me.UA_CreditCardDetails.Properties.Caption = "Credit Card Details"
        Me.UA_CreditCardDetails.Size = New System.Drawing.Size(163, 19)
        Me.UA_CreditCardDetails.TabIndex = 6
        '
        'UA_IPRestrictions
        '
        Me.UA_IPRestrictions.Location = New System.Drawing.Point(6, 69)
        Me.UA_IPRestrictions.MenuManager = Me.BarManager1
        Me.UA_IPRestrictions.Name = "UA_IPRestrictions"
        Me.UA_IPRestrictions.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.UA_IPRestrictions.Properties.Appearance.Options.UseImage = True
        Me.UA_IPRestrictions.Properties.Caption = "IP Restrictions"
        Me.UA_IPRestrictions.Size = New System.Drawing.Size(171, 19)
        Me.UA_IPRestrictions.TabIndex = 5
        '
        'UA_EditAccountDetails
        '
        Me.UA_EditAccountDetails.Location = New System.Drawing.Point(6, 47)
        Me.UA_EditAccountDetails.MenuManager = Me.BarManager1
        Me.UA_EditAccountDetails.Name = "UA_EditAccountDetails"
        Me.UA_EditAccountDetails.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.UA_EditAccountDetails.Properties.Appearance.Options.UseImage = True
        Me.UA_EditAccountDetails.Properties.Caption = "Edit Account Details"
        Me.UA_EditAccountDetails.Size = New System.Drawing.Size(163, 19)
        Me.UA_EditAccountDetails.TabIndex = 4
        '
        'UA_CreateNewOwner
        '
        Me.UA_CreateNewOwner.Location = New System.Drawing.Point(6, 3)
        Me.UA_CreateNewOwner.MenuManager = Me.BarManager1
        Me.UA_CreateNewOwner.Name = "UA_CreateNewOwner"
        Me.UA_CreateNewOwner.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.UA_CreateNewOwner.Properties.Appearance.Options.UseImage = True
        Me.UA_CreateNewOwner.Properties.Caption = "Create New Owner"
        Me.UA_CreateNewOwner.Size = New System.Drawing.Size(171, 19)
        Me.UA_CreateNewOwner.TabIndex = 3
        '
        'NavBarGroupControlContainer7
        '
        Me.NavBarGroupControlContainer7.Controls.Add(Me.PanelControl9)
        Me.NavBarGroupControlContainer7.Name = "NavBarGroupControlContainer7"
        Me.NavBarGroupControlContainer7.Size = New System.Drawing.Size(379, 145)
        Me.NavBarGroupControlContainer7.TabIndex = 6
        '
        'PanelControl9
        '
        Me.PanelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl9.Controls.Add(Me.ckAllowVoidingOfChecks)
        Me.PanelControl9.Controls.Add(Me.AllowPhoneEdition)
        Me.PanelControl9.Controls.Add(Me.AllowOnlineEdition)
        Me.PanelControl9.Controls.Add(Me.GotoDashboardOnLogon)
        Me.PanelControl9.Controls.Add(Me.AccessCRS)
        Me.PanelControl9.Controls.Add(Me.DeleteProperty)
        Me.PanelControl9.Controls.Add(Me.AddNewProperty)
        Me.PanelControl9.Location = New System.Drawing.Point(10, 5)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(357, 140)
        Me.PanelControl9.TabIndex = 8
        '
        'ckAllowVoidingOfChecks
        '
        Me.ckAllowVoidingOfChecks.Location = New System.Drawing.Point(209, 3)
        Me.ckAllowVoidingOfChecks.MenuManager = Me.BarManager1
        Me.ckAllowVoidingOfChecks.Name = "ckAllowVoidingOfChecks"
        Me.ckAllowVoidingOfChecks.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.ckAllowVoidingOfChecks.Properties.Appearance.Options.UseImage = True
        Me.ckAllowVoidingOfChecks.Properties.Caption = "Allow Voiding of Checks"
        Me.ckAllowVoidingOfChecks.Size = New System.Drawing.Size(145, 19)
        Me.ckAllowVoidingOfChecks.TabIndex = 9
        '
        'AllowPhoneEdition
        '
        Me.AllowPhoneEdition.Location = New System.Drawing.Point(6, 113)
        Me.AllowPhoneEdition.MenuManager = Me.BarManager1
        Me.AllowPhoneEdition.Name = "AllowPhoneEdition"
        Me.AllowPhoneEdition.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.AllowPhoneEdition.Properties.Appearance.Options.UseImage = True
        Me.AllowPhoneEdition.Properties.Caption = "Allow Phone Edition"
        Me.AllowPhoneEdition.Size = New System.Drawing.Size(171, 19)
        Me.AllowPhoneEdition.TabIndex = 8
        '
        'AllowOnlineEdition
        '
        Me.AllowOnlineEdition.Location = New System.Drawing.Point(6, 91)
        Me.AllowOnlineEdition.MenuManager = Me.BarManager1
        Me.AllowOnlineEdition.Name = "AllowOnlineEdition"
        Me.AllowOnlineEdition.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.AllowOnlineEdition.Properties.Appearance.Options.UseImage = True
        Me.AllowOnlineEdition.Properties.Caption = "Allow Online Edition"
        Me.AllowOnlineEdition.Size = New System.Drawing.Size(171, 19)
        Me.AllowOnlineEdition.TabIndex = 7
        '
        'GotoDashboardOnLogon
        '
        Me.GotoDashboardOnLogon.Location = New System.Drawing.Point(6, 69)
        Me.GotoDashboardOnLogon.MenuManager = Me.BarManager1
        Me.GotoDashboardOnLogon.Name = "GotoDashboardOnLogon"
        Me.GotoDashboardOnLogon.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.GotoDashboardOnLogon.Properties.Appearance.Options.UseImage = True
        Me.GotoDashboardOnLogon.Properties.Caption = "Go to Dashboard on logon"
        Me.GotoDashboardOnLogon.Size = New System.Drawing.Size(171, 19)
        Me.GotoDashboardOnLogon.TabIndex = 6
        '
        'AccessCRS
        '
        Me.AccessCRS.Location = New System.Drawing.Point(6, 47)
        Me.AccessCRS.MenuManager = Me.BarManager1
        Me.AccessCRS.Name = "AccessCRS"
        Me.AccessCRS.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.AccessCRS.Properties.Appearance.Options.UseImage = True
        Me.AccessCRS.Properties.Caption = "Enable CRS Access"
        Me.AccessCRS.Size = New System.Drawing.Size(171, 19)
        Me.AccessCRS.TabIndex = 5
        '
        'DeleteProperty
        '
        Me.DeleteProperty.Location = New System.Drawing.Point(6, 25)
        Me.DeleteProperty.MenuManager = Me.BarManager1
        Me.DeleteProperty.Name = "DeleteProperty"
        Me.DeleteProperty.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.DeleteProperty.Properties.Appearance.Options.UseImage = True
        Me.DeleteProperty.Properties.Caption = "Allow Delete Property"
        Me.DeleteProperty.Size = New System.Drawing.Size(163, 19)
        Me.DeleteProperty.TabIndex = 4
        '
        'AddNewProperty
        '
        Me.AddNewProperty.Location = New System.Drawing.Point(6, 3)
        Me.AddNewProperty.MenuManager = Me.BarManager1
        Me.AddNewProperty.Name = "AddNewProperty"
        Me.AddNewProperty.Properties.Appearance.Image = My.Resources.Resources.navThemes16
        Me.AddNewProperty.Properties.Appearance.Options.UseImage = True
        Me.AddNewProperty.Properties.Caption = "Allow Add New Property"
        Me.AddNewProperty.Size = New System.Drawing.Size(171, 19)
        Me.AddNewProperty.TabIndex = 3
        '
        'NavBarGroup7
        '
        Me.NavBarGroup7.Caption = "General Settings"
        Me.NavBarGroup7.ControlContainer = Me.NavBarGroupControlContainer7
        Me.NavBarGroup7.GroupClientHeight = 152
        Me.NavBarGroup7.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup7.LargeImage = My.Resources.Resources.AccessControl32
        Me.NavBarGroup7.Name = "NavBarGroup7"
        '
        'NavBarGroup2
        '
        Me.NavBarGroup2.Caption = "Property Details"
        Me.NavBarGroup2.ControlContainer = Me.NavBarGroupControlContainer3
        Me.NavBarGroup2.GroupClientHeight = 84
        Me.NavBarGroup2.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup2.LargeImage = My.Resources.Resources.navPropertyDetalsIcon32
        Me.NavBarGroup2.Name = "NavBarGroup2"
        '
        'NavBarGroup3
        '
        Me.NavBarGroup3.Caption = "Management Company"
        Me.NavBarGroup3.ControlContainer = Me.NavBarGroupControlContainer2
        Me.NavBarGroup3.GroupClientHeight = 368
        Me.NavBarGroup3.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup3.LargeImage = My.Resources.Resources.navManageProperty32
        Me.NavBarGroup3.Name = "NavBarGroup3"
        '
        'NavBarGroup4
        '
        Me.NavBarGroup4.Caption = "Bookings Manager"
        Me.NavBarGroup4.ControlContainer = Me.NavBarGroupControlContainer4
        Me.NavBarGroup4.GroupClientHeight = 59
        Me.NavBarGroup4.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup4.LargeImage = My.Resources.Resources.navBookings32
        Me.NavBarGroup4.Name = "NavBarGroup4"
        '
        'NavBarGroup5
        '
        Me.NavBarGroup5.Caption = "Quotes Manager"
        Me.NavBarGroup5.ControlContainer = Me.NavBarGroupControlContainer5
        Me.NavBarGroup5.GroupClientHeight = 148
        Me.NavBarGroup5.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup5.LargeImage = My.Resources.Resources.navQuoteSettings32
        Me.NavBarGroup5.Name = "NavBarGroup5"
        '
        'NavBarGroup6
        '
        Me.NavBarGroup6.Caption = "User Account"
        Me.NavBarGroup6.ControlContainer = Me.NavBarGroupControlContainer6
        Me.NavBarGroup6.GroupClientHeight = 184
        Me.NavBarGroup6.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup6.LargeImage = My.Resources.Resources.navUserAccount32
        Me.NavBarGroup6.Name = "NavBarGroup6"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(12, 668)
        Me.PanelControl3.TabIndex = 4
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.gridAccessControl)
        Me.PanelControl1.Controls.Add(Me.panelButtons)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(324, 668)
        Me.PanelControl1.TabIndex = 3
        '
        'panelButtons
        '
        Me.panelButtons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelButtons.Controls.Add(Me.btnChangePassword)
        Me.panelButtons.Controls.Add(Me.btnDeleteUser)
        Me.panelButtons.Controls.Add(Me.btnRenameUser)
        Me.panelButtons.Controls.Add(Me.btnAddUser)
        Me.panelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelButtons.Location = New System.Drawing.Point(0, 591)
        Me.panelButtons.Name = "panelButtons"
        Me.panelButtons.Size = New System.Drawing.Size(324, 77)
        Me.panelButtons.TabIndex = 2
        '
        'btnChangePassword
        '
        Me.btnChangePassword.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Hide
        Me.btnChangePassword.DropDownControl = Me.popupChangePassword
        Me.btnChangePassword.Image = My.Resources.Resources.navPadlock
        Me.btnChangePassword.Location = New System.Drawing.Point(168, 3)
        Me.btnChangePassword.MenuManager = Me.BarManager1
        Me.btnChangePassword.Name = "btnChangePassword"
        Me.btnChangePassword.Size = New System.Drawing.Size(117, 29)
        Me.btnChangePassword.TabIndex = 2
        Me.btnChangePassword.Text = "Change Password"
        '
        'popupChangePassword
        '
        Me.popupChangePassword.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupChangePassword.Controls.Add(Me.btnCancelChangePassword)
        Me.popupChangePassword.Controls.Add(Me.btnAcceptChangePassword)
        Me.popupChangePassword.Controls.Add(Me.txtPassword)
        Me.popupChangePassword.Controls.Add(Me.LabelControl4)
        Me.popupChangePassword.Location = New System.Drawing.Point(1398, 133)
        Me.popupChangePassword.Manager = Me.BarManager1
        Me.popupChangePassword.Name = "popupChangePassword"
        Me.popupChangePassword.Size = New System.Drawing.Size(303, 75)
        Me.popupChangePassword.TabIndex = 13
        Me.popupChangePassword.Visible = False
        '
        'btnCancelChangePassword
        '
        Me.btnCancelChangePassword.Image = My.Resources.Resources.navCancel16
        Me.btnCancelChangePassword.Location = New System.Drawing.Point(143, 37)
        Me.btnCancelChangePassword.Name = "btnCancelChangePassword"
        Me.btnCancelChangePassword.Size = New System.Drawing.Size(60, 26)
        Me.btnCancelChangePassword.TabIndex = 6
        Me.btnCancelChangePassword.Text = "Cancel"
        '
        'btnAcceptChangePassword
        '
        Me.btnAcceptChangePassword.Image = My.Resources.Resources.NavCreateUser16
        Me.btnAcceptChangePassword.Location = New System.Drawing.Point(209, 37)
        Me.btnAcceptChangePassword.Name = "btnAcceptChangePassword"
        Me.btnAcceptChangePassword.Size = New System.Drawing.Size(77, 26)
        Me.btnAcceptChangePassword.TabIndex = 5
        Me.btnAcceptChangePassword.Text = "Change"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(89, 11)
        Me.txtPassword.MenuManager = Me.BarManager1
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Properties.MaxLength = 15
        Me.txtPassword.Size = New System.Drawing.Size(197, 20)
        Me.txtPassword.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(11, 13)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "New Password"
        '
        'btnRenameUser
        '
        Me.btnRenameUser.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Hide
        Me.btnRenameUser.DropDownControl = Me.popupRenameUser
        Me.btnRenameUser.Image = My.Resources.Resources.navMcManageOwners16
        Me.btnRenameUser.Location = New System.Drawing.Point(33, 3)
        Me.btnRenameUser.MenuManager = Me.BarManager1
        Me.btnRenameUser.Name = "btnRenameUser"
        Me.btnRenameUser.Size = New System.Drawing.Size(118, 29)
        Me.btnRenameUser.TabIndex = 1
        Me.btnRenameUser.Text = "Rename User"
        '
        'popupRenameUser
        '
        Me.popupRenameUser.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupRenameUser.Controls.Add(Me.btnCancelRenameUser)
        Me.popupRenameUser.Controls.Add(Me.btnAcceptRenameUser)
        Me.popupRenameUser.Controls.Add(Me.txtUsername)
        Me.popupRenameUser.Controls.Add(Me.LabelControl5)
        Me.popupRenameUser.Location = New System.Drawing.Point(1323, 52)
        Me.popupRenameUser.Manager = Me.BarManager1
        Me.popupRenameUser.Name = "popupRenameUser"
        Me.popupRenameUser.Size = New System.Drawing.Size(303, 75)
        Me.popupRenameUser.TabIndex = 12
        Me.popupRenameUser.Visible = False
        '
        'btnCancelRenameUser
        '
        Me.btnCancelRenameUser.Image = My.Resources.Resources.navCancel16
        Me.btnCancelRenameUser.Location = New System.Drawing.Point(143, 37)
        Me.btnCancelRenameUser.Name = "btnCancelRenameUser"
        Me.btnCancelRenameUser.Size = New System.Drawing.Size(60, 26)
        Me.btnCancelRenameUser.TabIndex = 6
        Me.btnCancelRenameUser.Text = "Cancel"
        '
        'btnAcceptRenameUser
        '
        Me.btnAcceptRenameUser.Image = My.Resources.Resources.NavCreateUser16
        Me.btnAcceptRenameUser.Location = New System.Drawing.Point(209, 37)
        Me.btnAcceptRenameUser.Name = "btnAcceptRenameUser"
        Me.btnAcceptRenameUser.Size = New System.Drawing.Size(77, 26)
        Me.btnAcceptRenameUser.TabIndex = 5
        Me.btnAcceptRenameUser.Text = "Rename"
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(89, 11)
        Me.txtUsername.MenuManager = Me.BarManager1
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Properties.MaxLength = 30
        Me.txtUsername.Size = New System.Drawing.Size(197, 20)
        Me.txtUsername.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(11, 13)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "New Username"
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        '
        'panelAccessControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.popupChangePassword)
        Me.Controls.Add(Me.popupRenameUser)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.popupAddItem)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "panelAccessControl"
        Me.Size = New System.Drawing.Size(1735, 863)
        CType(Me.BSAccessControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupAddItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupAddItem.ResumeLayout(False)
        Me.popupAddItem.PerformLayout()
        CType(Me.ckAddAsAdministrator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewUserPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridAccessControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAccessControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repTxt30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.pnlMainContent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMainContent.ResumeLayout(False)
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        CType(Me.pnlPropertyWebDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPropertyWebDetails.ResumeLayout(False)
        Me.pnlPropertyWebDetails.PerformLayout()
        CType(Me.WS_EmbedHTMLCodes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_Video.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_360Tour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_MediaPlayerSettings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_DisplayOptions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_ImageGallery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_CommunityDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_Descriptions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_TMA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlGeneralWebDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGeneralWebDetails.ResumeLayout(False)
        Me.pnlGeneralWebDetails.PerformLayout()
        CType(Me.WS_HomepageBottomParagraph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_PropertySortOrder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_ViewWebEnquiries.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_WebAnalytics.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_WebImageLibrary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_GeneralSettings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_DomainNames.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_SearchEngineOptimization.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_CustomWebPages.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_Testimonials.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_ContactForm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_MCServicesPage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_HomepageTopParagraph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WS_Themes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer2.ResumeLayout(False)
        CType(Me.pnlManagementCompanyOwnerAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlManagementCompanyOwnerAccounts.ResumeLayout(False)
        Me.pnlManagementCompanyOwnerAccounts.PerformLayout()
        CType(Me.MC_FinalizeMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_ProcessCleans.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_RecurringPayments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_OwnerAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlManagementCompanyRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlManagementCompanyRight.ResumeLayout(False)
        CType(Me.MC_CreditCardProcessing.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_BookingAgents.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_NewsLettersTemplates.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_CopyDataLocally.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_Reporting.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_GeneralSettings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_BillPaymentAssets.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_WorksOrders.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_MCSpecificPropertyDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlManagementCompanyLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlManagementCompanyLeft.ResumeLayout(False)
        CType(Me.MC_Contacts.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_ScheduleReminders.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_Inventories.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_SalesTouristTaxReports.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_CleaningSchedule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_BookingsList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_BookingsSchedule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_ManageOwners.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_Dashboard.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MC_TMA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        CType(Me.pnlPropertyDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPropertyDetails.ResumeLayout(False)
        CType(Me.PD_PropertyFeatures.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PD_PropertyNameLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PD_TMA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer4.ResumeLayout(False)
        CType(Me.BM_ViewMCOwnerRates.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BM_TMA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer5.ResumeLayout(False)
        CType(Me.pnlQuotesManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlQuotesManager.ResumeLayout(False)
        CType(Me.QM_CartSettings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QM_ViewSavedQuotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QM_EditRates.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QM_QuoteSettings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QM_GetQuote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QM_TMA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer6.ResumeLayout(False)
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        CType(Me.UA_UserChangeTracking.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UA_CreditCardDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UA_IPRestrictions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UA_EditAccountDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UA_CreateNewOwner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer7.ResumeLayout(False)
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl9.ResumeLayout(False)
        CType(Me.ckAllowVoidingOfChecks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllowPhoneEdition.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllowOnlineEdition.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GotoDashboardOnLogon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccessCRS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteProperty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddNewProperty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.panelButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelButtons.ResumeLayout(False)
        CType(Me.popupChangePassword, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupChangePassword.ResumeLayout(False)
        Me.popupChangePassword.PerformLayout()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupRenameUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupRenameUser.ResumeLayout(False)
        Me.popupRenameUser.PerformLayout()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
