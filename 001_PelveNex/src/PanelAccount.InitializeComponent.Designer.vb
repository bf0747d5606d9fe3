Partial Class PanelAccount
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DxError_ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelAccount))
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim TileItemFrame1 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim TileItemFrame2 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.pnlNewUser = New System.Windows.Forms.Panel
        Me.pnlOwnerDetails = New DevExpress.XtraEditors.PanelControl
        Me.tabUserDetails = New DevExpress.XtraTab.XtraTabControl
        Me.UserDetails = New DevExpress.XtraTab.XtraTabPage
        Me.btnResetPassword = New DevExpress.XtraEditors.SimpleButton
        Me.pnlMCName = New DevExpress.XtraEditors.PanelControl
        Me.txtCompanyName = New DevExpress.XtraEditors.TextEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtNewUserName = New DevExpress.XtraEditors.TextEdit
        Me.txtNewPassword = New DevExpress.XtraEditors.TextEdit
        Me.txtEmailAddress = New DevExpress.XtraEditors.TextEdit
        Me.txtWebsite = New DevExpress.XtraEditors.TextEdit
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit
        Me.cmbTitle = New DevExpress.XtraEditors.ComboBoxEdit
        Me.popupUserAddress = New DevExpress.XtraEditors.PopupContainerEdit
        Me.popupAddress = New DevExpress.XtraEditors.PopupContainerControl
        Me.txtAddress1 = New DevExpress.XtraEditors.TextEdit
        Me.txtAddress2 = New DevExpress.XtraEditors.TextEdit
        Me.txtAddressState = New DevExpress.XtraEditors.TextEdit
        Me.txtAddressCountry = New DevExpress.XtraEditors.TextEdit
        Me.txtAddressZip = New DevExpress.XtraEditors.TextEdit
        Me.txtTelephone = New DevExpress.XtraEditors.TextEdit
        Me.txtAddressCity = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.MCDetails = New DevExpress.XtraTab.XtraTabPage
        Me.txtMCWebsite = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtMCAddress1 = New DevExpress.XtraEditors.TextEdit
        Me.txtMCAddress2 = New DevExpress.XtraEditors.TextEdit
        Me.txtMCState = New DevExpress.XtraEditors.TextEdit
        Me.txtMCZip = New DevExpress.XtraEditors.TextEdit
        Me.txtMCCity = New DevExpress.XtraEditors.TextEdit
        Me.txtMCEmail = New DevExpress.XtraEditors.TextEdit
        Me.txtMCContactName = New DevExpress.XtraEditors.TextEdit
        Me.txtMCTelephone = New DevExpress.XtraEditors.TextEdit
        Me.txtMCName = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.btnCancelUpdateUser = New DevExpress.XtraEditors.SimpleButton
        Me.btnUpdateUser = New DevExpress.XtraEditors.SimpleButton
        Me.grpAccountSettings = New DevExpress.XtraEditors.PanelControl
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl
        Me.popupForgottenPassword = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.btnCancelForgottenPassword = New DevExpress.XtraEditors.SimpleButton
        Me.txtForgottenEmailAddress = New DevExpress.XtraEditors.TextEdit
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.txtForgottenUsername = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.btnEmailPassword = New DevExpress.XtraEditors.SimpleButton
        Me.pnlControls = New DevExpress.XtraEditors.PanelControl
        Me.pnlLoggedOn = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup
        Me.lblUserDescription = New DevExpress.XtraEditors.LabelControl
        Me.btnGoToDashboard = New DevExpress.XtraEditors.SimpleButton
        Me.lblLastLogon = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lblLoggedonAs = New DevExpress.XtraEditors.LabelControl
        Me.pnlLogin = New DevExpress.XtraEditors.PanelControl
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.TileControl1 = New DevExpress.XtraEditors.TileControl
        Me.TileGroup1 = New DevExpress.XtraEditors.TileGroup
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem
        Me.Label7 = New System.Windows.Forms.Label
        Me.ckRentalExchange = New DevExpress.XtraEditors.CheckEdit
        Me.pnlUsernamePassword = New DevExpress.XtraEditors.PanelControl
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtUserPassword = New DevExpress.XtraEditors.TextEdit
        Me.ckRememberPassword = New DevExpress.XtraEditors.CheckEdit
        Me.btnForgottenPassword = New DevExpress.XtraEditors.DropDownButton
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPassword = New DevExpress.XtraEditors.TextEdit
        Me.txtUserName = New DevExpress.XtraEditors.MRUEdit
        Me.picLiveAccount = New DevExpress.XtraEditors.PictureEdit
        Me.picDemoAccount = New DevExpress.XtraEditors.PictureEdit
        Me.radAccount = New DevExpress.XtraEditors.RadioGroup
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.linkCreateAccount = New System.Windows.Forms.LinkLabel
        Me.BtnLogOn = New DevExpress.XtraEditors.SimpleButton
        Me.DxError = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.pnlNewUser.SuspendLayout()
        CType(Me.pnlOwnerDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOwnerDetails.SuspendLayout()
        CType(Me.tabUserDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUserDetails.SuspendLayout()
        Me.UserDetails.SuspendLayout()
        CType(Me.pnlMCName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMCName.SuspendLayout()
        CType(Me.txtCompanyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWebsite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupUserAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupAddress.SuspendLayout()
        CType(Me.txtAddress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddressState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddressCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddressZip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddressCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MCDetails.SuspendLayout()
        CType(Me.txtMCWebsite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMCAddress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMCAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMCState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMCZip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMCCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMCEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMCContactName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMCTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMCName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.grpAccountSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAccountSettings.SuspendLayout()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.popupForgottenPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupForgottenPassword.SuspendLayout()
        CType(Me.txtForgottenEmailAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtForgottenUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        CType(Me.pnlLoggedOn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLoggedOn.SuspendLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLogin.SuspendLayout()
        CType(Me.ckRentalExchange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlUsernamePassword, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUsernamePassword.SuspendLayout()
        CType(Me.txtUserPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckRememberPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLiveAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDemoAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlNewUser
        '
        Me.pnlNewUser.Controls.Add(Me.pnlOwnerDetails)
        Me.pnlNewUser.Controls.Add(Me.popupAddress)
        Me.pnlNewUser.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlNewUser.ForeColor = System.Drawing.Color.Black
        Me.pnlNewUser.Location = New System.Drawing.Point(0, 525)
        Me.pnlNewUser.Name = "pnlNewUser"
        Me.pnlNewUser.Size = New System.Drawing.Size(1613, 202)
        Me.pnlNewUser.TabIndex = 8
        Me.pnlNewUser.Visible = False
        '
        'pnlOwnerDetails
        '
        Me.pnlOwnerDetails.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlOwnerDetails.Controls.Add(Me.tabUserDetails)
        Me.pnlOwnerDetails.Controls.Add(Me.PanelControl2)
        Me.pnlOwnerDetails.Location = New System.Drawing.Point(70, 3)
        Me.pnlOwnerDetails.Name = "pnlOwnerDetails"
        Me.pnlOwnerDetails.Size = New System.Drawing.Size(627, 196)
        Me.pnlOwnerDetails.TabIndex = 41
        '
        'tabUserDetails
        '
        Me.tabUserDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabUserDetails.Location = New System.Drawing.Point(0, 0)
        Me.tabUserDetails.Name = "tabUserDetails"
        Me.tabUserDetails.SelectedTabPage = Me.UserDetails
        Me.tabUserDetails.Size = New System.Drawing.Size(552, 196)
        Me.tabUserDetails.TabIndex = 39
        Me.tabUserDetails.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.UserDetails, Me.MCDetails})
        '
        'UserDetails
        '
        Me.UserDetails.Controls.Add(Me.btnResetPassword)
        Me.UserDetails.Controls.Add(Me.pnlMCName)
        Me.UserDetails.Controls.Add(Me.txtNewUserName)
        Me.UserDetails.Controls.Add(Me.txtNewPassword)
        Me.UserDetails.Controls.Add(Me.txtEmailAddress)
        Me.UserDetails.Controls.Add(Me.txtWebsite)
        Me.UserDetails.Controls.Add(Me.txtLastName)
        Me.UserDetails.Controls.Add(Me.txtFirstName)
        Me.UserDetails.Controls.Add(Me.cmbTitle)
        Me.UserDetails.Controls.Add(Me.popupUserAddress)
        Me.UserDetails.Controls.Add(Me.Label21)
        Me.UserDetails.Controls.Add(Me.Label25)
        Me.UserDetails.Controls.Add(Me.Label20)
        Me.UserDetails.Controls.Add(Me.Label27)
        Me.UserDetails.Controls.Add(Me.Label28)
        Me.UserDetails.Controls.Add(Me.Label26)
        Me.UserDetails.Controls.Add(Me.Label53)
        Me.UserDetails.Name = "UserDetails"
        Me.UserDetails.Size = New System.Drawing.Size(547, 170)
        Me.UserDetails.Text = "Your details"
        '
        'btnResetPassword
        '
        Me.btnResetPassword.Location = New System.Drawing.Point(418, 38)
        Me.btnResetPassword.Name = "btnResetPassword"
        Me.btnResetPassword.Size = New System.Drawing.Size(92, 22)
        Me.btnResetPassword.TabIndex = 54
        Me.btnResetPassword.Text = "Reset Password"
        '
        'pnlMCName
        '
        Me.pnlMCName.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMCName.Controls.Add(Me.txtCompanyName)
        Me.pnlMCName.Controls.Add(Me.Label6)
        Me.pnlMCName.Location = New System.Drawing.Point(6, 11)
        Me.pnlMCName.Name = "pnlMCName"
        Me.pnlMCName.Size = New System.Drawing.Size(297, 25)
        Me.pnlMCName.TabIndex = 47
        Me.pnlMCName.Visible = False
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(91, 2)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Properties.MaxLength = 50
        Me.txtCompanyName.Size = New System.Drawing.Size(192, 20)
        Me.txtCompanyName.TabIndex = 42
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Company Name"
        '
        'txtNewUserName
        '
        Me.txtNewUserName.Location = New System.Drawing.Point(418, 13)
        Me.txtNewUserName.Name = "txtNewUserName"
        Me.txtNewUserName.Properties.ReadOnly = True
        Me.txtNewUserName.Size = New System.Drawing.Size(92, 20)
        Me.txtNewUserName.TabIndex = 46
        '
        'txtNewPassword
        '
        Me.txtNewPassword.Location = New System.Drawing.Point(456, 39)
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.Properties.MaxLength = 25
        Me.txtNewPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPassword.Size = New System.Drawing.Size(92, 20)
        Me.txtNewPassword.TabIndex = 45
        Me.txtNewPassword.Visible = False
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(110, 85)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Properties.MaxLength = 120
        Me.txtEmailAddress.Size = New System.Drawing.Size(266, 20)
        Me.txtEmailAddress.TabIndex = 44
        '
        'txtWebsite
        '
        Me.txtWebsite.Location = New System.Drawing.Point(110, 109)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Properties.MaxLength = 100
        Me.txtWebsite.Size = New System.Drawing.Size(266, 20)
        Me.txtWebsite.TabIndex = 43
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(197, 59)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Properties.MaxLength = 40
        Me.txtLastName.Size = New System.Drawing.Size(92, 20)
        Me.txtLastName.TabIndex = 42
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(78, 59)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Properties.MaxLength = 40
        Me.txtFirstName.Size = New System.Drawing.Size(92, 20)
        Me.txtFirstName.TabIndex = 41
        '
        'cmbTitle
        '
        Me.cmbTitle.EditValue = ""
        Me.cmbTitle.Location = New System.Drawing.Point(12, 59)
        Me.cmbTitle.Name = "cmbTitle"
        Me.cmbTitle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTitle.Properties.Items.AddRange(New Object() {"", "Mr", "Mrs", "Ms", "Miss", "Dr"})
        Me.cmbTitle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTitle.Size = New System.Drawing.Size(44, 20)
        Me.cmbTitle.TabIndex = 40
        '
        'popupUserAddress
        '
        Me.popupUserAddress.EditValue = "Address"
        Me.popupUserAddress.Location = New System.Drawing.Point(110, 134)
        Me.popupUserAddress.Name = "popupUserAddress"
        Me.popupUserAddress.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.popupUserAddress.Properties.PopupControl = Me.popupAddress
        Me.popupUserAddress.Size = New System.Drawing.Size(193, 20)
        Me.popupUserAddress.TabIndex = 39
        '
        'popupAddress
        '
        Me.popupAddress.Controls.Add(Me.txtAddress1)
        Me.popupAddress.Controls.Add(Me.txtAddress2)
        Me.popupAddress.Controls.Add(Me.txtAddressState)
        Me.popupAddress.Controls.Add(Me.txtAddressCountry)
        Me.popupAddress.Controls.Add(Me.txtAddressZip)
        Me.popupAddress.Controls.Add(Me.txtTelephone)
        Me.popupAddress.Controls.Add(Me.txtAddressCity)
        Me.popupAddress.Controls.Add(Me.LabelControl2)
        Me.popupAddress.Controls.Add(Me.Label22)
        Me.popupAddress.Controls.Add(Me.Label33)
        Me.popupAddress.Controls.Add(Me.Label23)
        Me.popupAddress.Controls.Add(Me.Label32)
        Me.popupAddress.Controls.Add(Me.Label24)
        Me.popupAddress.Controls.Add(Me.Label34)
        Me.popupAddress.Controls.Add(Me.Label35)
        Me.popupAddress.Location = New System.Drawing.Point(715, 7)
        Me.popupAddress.Name = "popupAddress"
        Me.popupAddress.Size = New System.Drawing.Size(361, 186)
        Me.popupAddress.TabIndex = 40
        '
        'txtAddress1
        '
        Me.txtAddress1.Location = New System.Drawing.Point(103, 36)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Properties.MaxLength = 70
        Me.txtAddress1.Size = New System.Drawing.Size(235, 20)
        Me.txtAddress1.TabIndex = 1
        '
        'txtAddress2
        '
        Me.txtAddress2.Location = New System.Drawing.Point(103, 60)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Properties.MaxLength = 70
        Me.txtAddress2.Size = New System.Drawing.Size(235, 20)
        Me.txtAddress2.TabIndex = 2
        '
        'txtAddressState
        '
        Me.txtAddressState.Location = New System.Drawing.Point(103, 108)
        Me.txtAddressState.Name = "txtAddressState"
        Me.txtAddressState.Properties.MaxLength = 70
        Me.txtAddressState.Size = New System.Drawing.Size(103, 20)
        Me.txtAddressState.TabIndex = 4
        '
        'txtAddressCountry
        '
        Me.txtAddressCountry.Location = New System.Drawing.Point(103, 132)
        Me.txtAddressCountry.Name = "txtAddressCountry"
        Me.txtAddressCountry.Properties.MaxLength = 70
        Me.txtAddressCountry.Size = New System.Drawing.Size(103, 20)
        Me.txtAddressCountry.TabIndex = 5
        '
        'txtAddressZip
        '
        Me.txtAddressZip.Location = New System.Drawing.Point(103, 156)
        Me.txtAddressZip.Name = "txtAddressZip"
        Me.txtAddressZip.Properties.MaxLength = 30
        Me.txtAddressZip.Size = New System.Drawing.Size(72, 20)
        Me.txtAddressZip.TabIndex = 6
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(246, 156)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Properties.MaxLength = 30
        Me.txtTelephone.Size = New System.Drawing.Size(92, 20)
        Me.txtTelephone.TabIndex = 7
        DxError_ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        DxError_ConditionValidationRule1.ErrorText = "You must enter your phone number"
        Me.DxValidationProvider1.SetValidationRule(Me.txtTelephone, DxError_ConditionValidationRule1)
        '
        'txtAddressCity
        '
        Me.txtAddressCity.Location = New System.Drawing.Point(103, 84)
        Me.txtAddressCity.Name = "txtAddressCity"
        Me.txtAddressCity.Properties.MaxLength = 70
        Me.txtAddressCity.Size = New System.Drawing.Size(103, 20)
        Me.txtAddressCity.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(17, 13)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(311, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Details below are your home address, not your property address"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(14, 36)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 13)
        Me.Label22.TabIndex = 25
        Me.Label22.Text = "Address Line 1"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(14, 135)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(46, 13)
        Me.Label33.TabIndex = 33
        Me.Label33.Text = "Country"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(14, 62)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(77, 13)
        Me.Label23.TabIndex = 27
        Me.Label23.Text = "Address Line 2"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(14, 111)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(78, 13)
        Me.Label32.TabIndex = 31
        Me.Label32.Text = "State / County"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(14, 87)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(62, 13)
        Me.Label24.TabIndex = 29
        Me.Label24.Text = "Town / City"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(14, 159)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(80, 13)
        Me.Label34.TabIndex = 35
        Me.Label34.Text = "Zip / Post Code"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(181, 159)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(57, 13)
        Me.Label35.TabIndex = 37
        Me.Label35.Text = "Telephone"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(323, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 13)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "Password"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(9, 42)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(27, 13)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "Title"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(323, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 13)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "User Name"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(75, 42)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(58, 13)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "First Name"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(15, 88)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(73, 13)
        Me.Label28.TabIndex = 18
        Me.Label28.Text = "Email Address"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(194, 42)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 13)
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "Last Name"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(15, 113)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(46, 13)
        Me.Label53.TabIndex = 38
        Me.Label53.Text = "Website"
        '
        'MCDetails
        '
        Me.MCDetails.Controls.Add(Me.txtMCWebsite)
        Me.MCDetails.Controls.Add(Me.LabelControl7)
        Me.MCDetails.Controls.Add(Me.Label1)
        Me.MCDetails.Controls.Add(Me.Label2)
        Me.MCDetails.Controls.Add(Me.Label3)
        Me.MCDetails.Controls.Add(Me.Label4)
        Me.MCDetails.Controls.Add(Me.Label5)
        Me.MCDetails.Controls.Add(Me.txtMCAddress1)
        Me.MCDetails.Controls.Add(Me.txtMCAddress2)
        Me.MCDetails.Controls.Add(Me.txtMCState)
        Me.MCDetails.Controls.Add(Me.txtMCZip)
        Me.MCDetails.Controls.Add(Me.txtMCCity)
        Me.MCDetails.Controls.Add(Me.txtMCEmail)
        Me.MCDetails.Controls.Add(Me.txtMCContactName)
        Me.MCDetails.Controls.Add(Me.txtMCTelephone)
        Me.MCDetails.Controls.Add(Me.txtMCName)
        Me.MCDetails.Controls.Add(Me.LabelControl6)
        Me.MCDetails.Controls.Add(Me.LabelControl5)
        Me.MCDetails.Controls.Add(Me.LabelControl4)
        Me.MCDetails.Controls.Add(Me.LabelControl3)
        Me.MCDetails.Name = "MCDetails"
        Me.MCDetails.Size = New System.Drawing.Size(546, 168)
        Me.MCDetails.Text = "Your MC details"
        '
        'txtMCWebsite
        '
        Me.txtMCWebsite.Location = New System.Drawing.Point(106, 125)
        Me.txtMCWebsite.Name = "txtMCWebsite"
        Me.txtMCWebsite.Properties.MaxLength = 50
        Me.txtMCWebsite.Size = New System.Drawing.Size(182, 20)
        Me.txtMCWebsite.TabIndex = 64
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(11, 127)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl7.TabIndex = 63
        Me.LabelControl7.Text = "Website"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(306, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 17)
        Me.Label1.TabIndex = 58
        Me.Label1.Text = "Address 1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(306, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 15)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "Address 2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(309, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 14)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "State"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(322, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 14)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "City"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(325, 129)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 15)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "Zip"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtMCAddress1
        '
        Me.txtMCAddress1.Location = New System.Drawing.Point(366, 18)
        Me.txtMCAddress1.Name = "txtMCAddress1"
        Me.txtMCAddress1.Size = New System.Drawing.Size(166, 20)
        Me.txtMCAddress1.TabIndex = 57
        '
        'txtMCAddress2
        '
        Me.txtMCAddress2.Location = New System.Drawing.Point(366, 47)
        Me.txtMCAddress2.Name = "txtMCAddress2"
        Me.txtMCAddress2.Size = New System.Drawing.Size(166, 20)
        Me.txtMCAddress2.TabIndex = 56
        '
        'txtMCState
        '
        Me.txtMCState.Location = New System.Drawing.Point(366, 99)
        Me.txtMCState.Name = "txtMCState"
        Me.txtMCState.Size = New System.Drawing.Size(103, 20)
        Me.txtMCState.TabIndex = 55
        '
        'txtMCZip
        '
        Me.txtMCZip.Location = New System.Drawing.Point(366, 124)
        Me.txtMCZip.Name = "txtMCZip"
        Me.txtMCZip.Size = New System.Drawing.Size(72, 20)
        Me.txtMCZip.TabIndex = 54
        '
        'txtMCCity
        '
        Me.txtMCCity.Location = New System.Drawing.Point(366, 73)
        Me.txtMCCity.Name = "txtMCCity"
        Me.txtMCCity.Size = New System.Drawing.Size(103, 20)
        Me.txtMCCity.TabIndex = 53
        '
        'txtMCEmail
        '
        Me.txtMCEmail.Location = New System.Drawing.Point(106, 99)
        Me.txtMCEmail.Name = "txtMCEmail"
        Me.txtMCEmail.Properties.MaxLength = 50
        Me.txtMCEmail.Size = New System.Drawing.Size(182, 20)
        Me.txtMCEmail.TabIndex = 12
        '
        'txtMCContactName
        '
        Me.txtMCContactName.Location = New System.Drawing.Point(106, 47)
        Me.txtMCContactName.Name = "txtMCContactName"
        Me.txtMCContactName.Properties.MaxLength = 30
        Me.txtMCContactName.Size = New System.Drawing.Size(182, 20)
        Me.txtMCContactName.TabIndex = 11
        '
        'txtMCTelephone
        '
        Me.txtMCTelephone.Location = New System.Drawing.Point(106, 73)
        Me.txtMCTelephone.Name = "txtMCTelephone"
        Me.txtMCTelephone.Properties.MaxLength = 20
        Me.txtMCTelephone.Size = New System.Drawing.Size(92, 20)
        Me.txtMCTelephone.TabIndex = 10
        '
        'txtMCName
        '
        Me.txtMCName.Location = New System.Drawing.Point(106, 19)
        Me.txtMCName.Name = "txtMCName"
        Me.txtMCName.Properties.MaxLength = 30
        Me.txtMCName.Size = New System.Drawing.Size(182, 20)
        Me.txtMCName.TabIndex = 9
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(11, 101)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl6.TabIndex = 6
        Me.LabelControl6.Text = "Email Address"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(11, 75)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "Telephone"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(11, 48)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = "Contact Name"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(11, 21)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Company Name"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnCancelUpdateUser)
        Me.PanelControl2.Controls.Add(Me.btnUpdateUser)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(552, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(75, 196)
        Me.PanelControl2.TabIndex = 40
        '
        'btnCancelUpdateUser
        '
        Me.btnCancelUpdateUser.Image = My.Resources.Resources.exit_state_0
        Me.btnCancelUpdateUser.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancelUpdateUser.Location = New System.Drawing.Point(15, 71)
        Me.btnCancelUpdateUser.Name = "btnCancelUpdateUser"
        Me.btnCancelUpdateUser.Size = New System.Drawing.Size(48, 62)
        Me.btnCancelUpdateUser.TabIndex = 17
        Me.btnCancelUpdateUser.Text = "Cancel"
        '
        'btnUpdateUser
        '
        Me.btnUpdateUser.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnUpdateUser.Appearance.Options.UseBackColor = True
        Me.btnUpdateUser.Image = My.Resources.Resources.navSave
        Me.btnUpdateUser.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnUpdateUser.Location = New System.Drawing.Point(15, 139)
        Me.btnUpdateUser.Name = "btnUpdateUser"
        Me.btnUpdateUser.Size = New System.Drawing.Size(48, 49)
        Me.btnUpdateUser.TabIndex = 16
        Me.btnUpdateUser.Text = "Save"
        '
        'grpAccountSettings
        '
        Me.grpAccountSettings.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grpAccountSettings.Controls.Add(Me.pnlTop)
        Me.grpAccountSettings.Controls.Add(Me.pnlNewUser)
        Me.grpAccountSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAccountSettings.Location = New System.Drawing.Point(0, 0)
        Me.grpAccountSettings.Name = "grpAccountSettings"
        Me.grpAccountSettings.Size = New System.Drawing.Size(1613, 727)
        Me.grpAccountSettings.TabIndex = 17
        '
        'pnlTop
        '
        Me.pnlTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTop.Controls.Add(Me.popupForgottenPassword)
        Me.pnlTop.Controls.Add(Me.pnlControls)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1613, 525)
        Me.pnlTop.TabIndex = 18
        '
        'popupForgottenPassword
        '
        Me.popupForgottenPassword.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupForgottenPassword.Controls.Add(Me.btnCancelForgottenPassword)
        Me.popupForgottenPassword.Controls.Add(Me.txtForgottenEmailAddress)
        Me.popupForgottenPassword.Controls.Add(Me.txtForgottenUsername)
        Me.popupForgottenPassword.Controls.Add(Me.LabelControl11)
        Me.popupForgottenPassword.Controls.Add(Me.LabelControl10)
        Me.popupForgottenPassword.Controls.Add(Me.LabelControl9)
        Me.popupForgottenPassword.Controls.Add(Me.btnEmailPassword)
        Me.popupForgottenPassword.Location = New System.Drawing.Point(916, 116)
        Me.popupForgottenPassword.Manager = Me.BarManager1
        Me.popupForgottenPassword.Name = "popupForgottenPassword"
        Me.popupForgottenPassword.Size = New System.Drawing.Size(319, 177)
        Me.popupForgottenPassword.TabIndex = 18
        Me.popupForgottenPassword.Visible = False
        '
        'btnCancelForgottenPassword
        '
        Me.btnCancelForgottenPassword.Location = New System.Drawing.Point(142, 136)
        Me.btnCancelForgottenPassword.Name = "btnCancelForgottenPassword"
        Me.btnCancelForgottenPassword.Size = New System.Drawing.Size(71, 26)
        Me.btnCancelForgottenPassword.TabIndex = 6
        Me.btnCancelForgottenPassword.Text = "Cancel"
        '
        'txtForgottenEmailAddress
        '
        Me.txtForgottenEmailAddress.Location = New System.Drawing.Point(142, 103)
        Me.txtForgottenEmailAddress.MenuManager = Me.BarManager1
        Me.txtForgottenEmailAddress.Name = "txtForgottenEmailAddress"
        Me.txtForgottenEmailAddress.Size = New System.Drawing.Size(154, 20)
        Me.txtForgottenEmailAddress.TabIndex = 5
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1613, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 727)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1613, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 727)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1613, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 727)
        '
        'txtForgottenUsername
        '
        Me.txtForgottenUsername.Location = New System.Drawing.Point(142, 76)
        Me.txtForgottenUsername.MenuManager = Me.BarManager1
        Me.txtForgottenUsername.Name = "txtForgottenUsername"
        Me.txtForgottenUsername.Size = New System.Drawing.Size(154, 20)
        Me.txtForgottenUsername.TabIndex = 4
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(55, 106)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl11.TabIndex = 3
        Me.LabelControl11.Text = "Email Address"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(55, 78)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl10.TabIndex = 2
        Me.LabelControl10.Text = "Username"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl9.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Location = New System.Drawing.Point(7, 11)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(305, 62)
        Me.LabelControl9.TabIndex = 1
        Me.LabelControl9.Text = resources.GetString("LabelControl9.Text")
        '
        'btnEmailPassword
        '
        Me.btnEmailPassword.Location = New System.Drawing.Point(226, 136)
        Me.btnEmailPassword.Name = "btnEmailPassword"
        Me.btnEmailPassword.Size = New System.Drawing.Size(71, 26)
        Me.btnEmailPassword.TabIndex = 0
        Me.btnEmailPassword.Text = "Email me"
        '
        'pnlControls
        '
        Me.pnlControls.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlControls.Controls.Add(Me.pnlLoggedOn)
        Me.pnlControls.Controls.Add(Me.pnlLogin)
        Me.pnlControls.Location = New System.Drawing.Point(70, 88)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(357, 336)
        Me.pnlControls.TabIndex = 17
        '
        'pnlLoggedOn
        '
        Me.pnlLoggedOn.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnlLoggedOn.Appearance.Options.UseBackColor = True
        Me.pnlLoggedOn.Controls.Add(Me.LabelControl12)
        Me.pnlLoggedOn.Controls.Add(Me.RadioGroup1)
        Me.pnlLoggedOn.Controls.Add(Me.lblUserDescription)
        Me.pnlLoggedOn.Controls.Add(Me.btnGoToDashboard)
        Me.pnlLoggedOn.Controls.Add(Me.lblLastLogon)
        Me.pnlLoggedOn.Controls.Add(Me.LabelControl1)
        Me.pnlLoggedOn.Controls.Add(Me.lblLoggedonAs)
        Me.pnlLoggedOn.Location = New System.Drawing.Point(363, 18)
        Me.pnlLoggedOn.Name = "pnlLoggedOn"
        Me.pnlLoggedOn.Size = New System.Drawing.Size(332, 302)
        Me.pnlLoggedOn.TabIndex = 18
        Me.pnlLoggedOn.Visible = False
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl12.Location = New System.Drawing.Point(19, 157)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(202, 13)
        Me.LabelControl12.TabIndex = 16
        Me.LabelControl12.Text = "Go direct to dashboard page on next login"
        '
        'RadioGroup1
        '
        Me.RadioGroup1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "StartupDashboardScreen", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RadioGroup1.EditValue = My.MySettings.Default.StartupDashboardScreen
        Me.RadioGroup1.Location = New System.Drawing.Point(19, 176)
        Me.RadioGroup1.MenuManager = Me.BarManager1
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Do not show"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Map"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Owner accounts"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Work orders"), New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "Cleans"), New DevExpress.XtraEditors.Controls.RadioGroupItem(5, "Arrivals"), New DevExpress.XtraEditors.Controls.RadioGroupItem(6, "Departures"), New DevExpress.XtraEditors.Controls.RadioGroupItem(7, "Card payments"), New DevExpress.XtraEditors.Controls.RadioGroupItem(8, "Timeline")})
        Me.RadioGroup1.Size = New System.Drawing.Size(237, 115)
        Me.RadioGroup1.TabIndex = 15
        '
        'lblUserDescription
        '
        Me.lblUserDescription.Appearance.BackColor = System.Drawing.Color.White
        Me.lblUserDescription.Appearance.BackColor2 = System.Drawing.Color.Snow
        Me.lblUserDescription.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblUserDescription.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblUserDescription.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblUserDescription.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblUserDescription.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblUserDescription.Location = New System.Drawing.Point(19, 76)
        Me.lblUserDescription.LookAndFeel.SkinName = "Money Twins"
        Me.lblUserDescription.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.lblUserDescription.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblUserDescription.Name = "lblUserDescription"
        Me.lblUserDescription.Size = New System.Drawing.Size(296, 22)
        Me.lblUserDescription.TabIndex = 14
        Me.lblUserDescription.Text = "-"
        '
        'btnGoToDashboard
        '
        Me.btnGoToDashboard.Image = My.Resources.Resources.navDashboard16
        Me.btnGoToDashboard.Location = New System.Drawing.Point(262, 267)
        Me.btnGoToDashboard.Name = "btnGoToDashboard"
        Me.btnGoToDashboard.Size = New System.Drawing.Size(53, 24)
        Me.btnGoToDashboard.TabIndex = 13
        Me.btnGoToDashboard.Text = "Go"
        '
        'lblLastLogon
        '
        Me.lblLastLogon.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblLastLogon.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblLastLogon.Location = New System.Drawing.Point(19, 114)
        Me.lblLastLogon.Name = "lblLastLogon"
        Me.lblLastLogon.Size = New System.Drawing.Size(296, 16)
        Me.lblLastLogon.TabIndex = 12
        Me.lblLastLogon.Text = "-"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(19, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(296, 21)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "You are signed in as"
        '
        'lblLoggedonAs
        '
        Me.lblLoggedonAs.Appearance.BackColor = System.Drawing.Color.Snow
        Me.lblLoggedonAs.Appearance.BackColor2 = System.Drawing.Color.White
        Me.lblLoggedonAs.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblLoggedonAs.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblLoggedonAs.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblLoggedonAs.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblLoggedonAs.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblLoggedonAs.Location = New System.Drawing.Point(19, 37)
        Me.lblLoggedonAs.LookAndFeel.SkinName = "Money Twins"
        Me.lblLoggedonAs.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.lblLoggedonAs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblLoggedonAs.Name = "lblLoggedonAs"
        Me.lblLoggedonAs.Size = New System.Drawing.Size(296, 31)
        Me.lblLoggedonAs.TabIndex = 4
        Me.lblLoggedonAs.Text = "-"
        '
        'pnlLogin
        '
        Me.pnlLogin.Appearance.Options.UseImage = True
        Me.pnlLogin.Controls.Add(Me.LinkLabel1)
        Me.pnlLogin.Controls.Add(Me.TileControl1)
        Me.pnlLogin.Controls.Add(Me.Label7)
        Me.pnlLogin.Controls.Add(Me.ckRentalExchange)
        Me.pnlLogin.Controls.Add(Me.pnlUsernamePassword)
        Me.pnlLogin.Controls.Add(Me.picLiveAccount)
        Me.pnlLogin.Controls.Add(Me.picDemoAccount)
        Me.pnlLogin.Controls.Add(Me.radAccount)
        Me.pnlLogin.Controls.Add(Me.LabelControl8)
        Me.pnlLogin.Controls.Add(Me.linkCreateAccount)
        Me.pnlLogin.Controls.Add(Me.BtnLogOn)
        Me.pnlLogin.Location = New System.Drawing.Point(12, 18)
        Me.pnlLogin.Name = "pnlLogin"
        Me.pnlLogin.Size = New System.Drawing.Size(332, 302)
        Me.pnlLogin.TabIndex = 21
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.LinkLabel1.ForeColor = System.Drawing.Color.White
        Me.LinkLabel1.LinkColor = System.Drawing.SystemColors.HotTrack
        Me.LinkLabel1.Location = New System.Drawing.Point(181, 251)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(132, 13)
        Me.LinkLabel1.TabIndex = 21
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "What is Rental Exchange?"
        '
        'TileControl1
        '
        Me.TileControl1.AllowDrag = False
        Me.TileControl1.AppearanceItem.Normal.BackColor = System.Drawing.Color.Transparent
        Me.TileControl1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Transparent
        Me.TileControl1.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileControl1.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.TileControl1.BackColor = System.Drawing.Color.Transparent
        Me.TileControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TileControl1.Groups.Add(Me.TileGroup1)
        Me.TileControl1.IndentBetweenGroups = 0
        Me.TileControl1.IndentBetweenItems = 0
        Me.TileControl1.ItemPadding = New System.Windows.Forms.Padding(0, -1, -1, -1)
        Me.TileControl1.ItemSize = 80
        Me.TileControl1.Location = New System.Drawing.Point(256, 49)
        Me.TileControl1.MaxId = 3
        Me.TileControl1.Name = "TileControl1"
        Me.TileControl1.Padding = New System.Windows.Forms.Padding(0)
        Me.TileControl1.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollButtons
        Me.TileControl1.Size = New System.Drawing.Size(54, 53)
        Me.TileControl1.TabIndex = 19
        Me.TileControl1.Text = "TileControl1"
        '
        'TileGroup1
        '
        Me.TileGroup1.Items.Add(Me.TileItem1)
        Me.TileGroup1.Name = "TileGroup1"
        Me.TileGroup1.Text = Nothing
        '
        'TileItem1
        '
        Me.TileItem1.CurrentFrameIndex = 1
        TileItemElement1.Image = My.Resources.Resources.down_state_0
        Me.TileItem1.Elements.Add(TileItemElement1)
        Me.TileItem1.FrameAnimationInterval = 1000
        TileItemFrame1.Animation = DevExpress.XtraEditors.TileItemContentAnimationType.SegmentedFade
        TileItemElement2.Image = My.Resources.Resources.down_state_0
        TileItemElement2.Text = "TileItem1"
        TileItemFrame1.Elements.Add(TileItemElement2)
        TileItemFrame1.Image = My.Resources.Resources.down_state_0
        TileItemFrame1.UseText = False
        TileItemFrame2.Animation = DevExpress.XtraEditors.TileItemContentAnimationType.SegmentedFade
        TileItemElement3.Image = My.Resources.Resources.down_state_0
        TileItemElement3.Text = "TileItem1"
        TileItemFrame2.Elements.Add(TileItemElement3)
        TileItemFrame2.Image = My.Resources.Resources.down_state_0
        TileItemFrame2.UseText = False
        Me.TileItem1.Frames.Add(TileItemFrame1)
        Me.TileItem1.Frames.Add(TileItemFrame2)
        Me.TileItem1.Id = 2
        Me.TileItem1.ItemSize = DevExpress.XtraEditors.TileItemSize.Small
        Me.TileItem1.Name = "TileItem1"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Ivory
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(2, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(328, 33)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Select one to sign in"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckRentalExchange
        '
        Me.ckRentalExchange.Location = New System.Drawing.Point(16, 248)
        Me.ckRentalExchange.MenuManager = Me.BarManager1
        Me.ckRentalExchange.Name = "ckRentalExchange"
        Me.ckRentalExchange.Properties.Caption = "Try Rental Exchange Beta?"
        Me.ckRentalExchange.Size = New System.Drawing.Size(159, 19)
        Me.ckRentalExchange.TabIndex = 20
        '
        'pnlUsernamePassword
        '
        Me.pnlUsernamePassword.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlUsernamePassword.Appearance.Options.UseBackColor = True
        Me.pnlUsernamePassword.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlUsernamePassword.Controls.Add(Me.Label8)
        Me.pnlUsernamePassword.Controls.Add(Me.txtUserPassword)
        Me.pnlUsernamePassword.Controls.Add(Me.ckRememberPassword)
        Me.pnlUsernamePassword.Controls.Add(Me.btnForgottenPassword)
        Me.pnlUsernamePassword.Controls.Add(Me.Label16)
        Me.pnlUsernamePassword.Controls.Add(Me.Label10)
        Me.pnlUsernamePassword.Controls.Add(Me.txtPassword)
        Me.pnlUsernamePassword.Controls.Add(Me.txtUserName)
        Me.pnlUsernamePassword.Location = New System.Drawing.Point(18, 110)
        Me.pnlUsernamePassword.Name = "pnlUsernamePassword"
        Me.pnlUsernamePassword.Size = New System.Drawing.Size(239, 132)
        Me.pnlUsernamePassword.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(4, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Staff Password"
        '
        'txtUserPassword
        '
        Me.txtUserPassword.Location = New System.Drawing.Point(90, 103)
        Me.txtUserPassword.Name = "txtUserPassword"
        Me.txtUserPassword.Properties.MaxLength = 25
        Me.txtUserPassword.Properties.NullValuePrompt = "Enter staff password"
        Me.txtUserPassword.Properties.NullValuePromptShowForEmptyValue = True
        Me.txtUserPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtUserPassword.Size = New System.Drawing.Size(141, 20)
        ToolTipTitleItem1.Text = "Staff Password"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.txtUserPassword.SuperTip = SuperToolTip1
        Me.txtUserPassword.TabIndex = 2
        '
        'ckRememberPassword
        '
        Me.ckRememberPassword.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "SavePassword", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckRememberPassword.Location = New System.Drawing.Point(128, 59)
        Me.ckRememberPassword.MenuManager = Me.BarManager1
        Me.ckRememberPassword.Name = "ckRememberPassword"
        Me.ckRememberPassword.Properties.Caption = "Save Password?"
        Me.ckRememberPassword.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckRememberPassword.Size = New System.Drawing.Size(103, 19)
        Me.ckRememberPassword.TabIndex = 3
        '
        'btnForgottenPassword
        '
        Me.btnForgottenPassword.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnForgottenPassword.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.btnForgottenPassword.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.btnForgottenPassword.Appearance.Options.UseBackColor = True
        Me.btnForgottenPassword.Appearance.Options.UseFont = True
        Me.btnForgottenPassword.Appearance.Options.UseForeColor = True
        Me.btnForgottenPassword.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnForgottenPassword.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Hide
        Me.btnForgottenPassword.DropDownControl = Me.popupForgottenPassword
        Me.btnForgottenPassword.Location = New System.Drawing.Point(103, 79)
        Me.btnForgottenPassword.LookAndFeel.SkinName = "Money Twins"
        Me.btnForgottenPassword.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnForgottenPassword.MenuManager = Me.BarManager1
        Me.btnForgottenPassword.Name = "btnForgottenPassword"
        Me.btnForgottenPassword.Size = New System.Drawing.Size(129, 20)
        Me.btnForgottenPassword.TabIndex = 4
        Me.btnForgottenPassword.Text = "Forgotten password?"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(4, 36)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Password"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(4, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "User Name"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(69, 34)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Properties.MaxLength = 25
        Me.txtPassword.Properties.NullValuePrompt = "Enter password"
        Me.txtPassword.Properties.NullValuePromptShowForEmptyValue = True
        Me.txtPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(162, 20)
        Me.txtPassword.TabIndex = 1
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(69, 3)
        Me.txtUserName.MenuManager = Me.BarManager1
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtUserName.Properties.MaxItemCount = 15
        Me.txtUserName.Properties.MaxLength = 25
        Me.txtUserName.Properties.NullValuePrompt = "Enter Username"
        Me.txtUserName.Properties.NullValuePromptShowForEmptyValue = True
        Me.txtUserName.Size = New System.Drawing.Size(162, 20)
        Me.txtUserName.TabIndex = 0
        Me.txtUserName.TabStop = False
        '
        'picLiveAccount
        '
        Me.picLiveAccount.EditValue = My.Resources.Resources.CylavioLogoBlue
        Me.picLiveAccount.Location = New System.Drawing.Point(89, 77)
        Me.picLiveAccount.Name = "picLiveAccount"
        Me.picLiveAccount.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picLiveAccount.Properties.Appearance.Options.UseBackColor = True
        Me.picLiveAccount.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picLiveAccount.Size = New System.Drawing.Size(30, 25)
        Me.picLiveAccount.TabIndex = 13
        '
        'picDemoAccount
        '
        Me.picDemoAccount.EditValue = My.Resources.Resources.CylavioLogoYellow
        Me.picDemoAccount.Enabled = False
        Me.picDemoAccount.Location = New System.Drawing.Point(89, 45)
        Me.picDemoAccount.Name = "picDemoAccount"
        Me.picDemoAccount.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picDemoAccount.Properties.Appearance.Options.UseBackColor = True
        Me.picDemoAccount.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picDemoAccount.Size = New System.Drawing.Size(30, 30)
        Me.picDemoAccount.TabIndex = 12
        '
        'radAccount
        '
        Me.radAccount.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "DemoLogin", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.radAccount.EditValue = 1
        Me.radAccount.Location = New System.Drawing.Point(131, 39)
        Me.radAccount.Name = "radAccount"
        Me.radAccount.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.radAccount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.radAccount.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.radAccount.Properties.Appearance.Options.UseBackColor = True
        Me.radAccount.Properties.Appearance.Options.UseFont = True
        Me.radAccount.Properties.Appearance.Options.UseForeColor = True
        Me.radAccount.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.radAccount.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.radAccount.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Demo Account"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Live Account")})
        Me.radAccount.Size = New System.Drawing.Size(115, 68)
        Me.radAccount.TabIndex = 1
        '
        'LabelControl8
        '
        Me.LabelControl8.AllowHtmlString = True
        Me.LabelControl8.Location = New System.Drawing.Point(90, 278)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(191, 13)
        Me.LabelControl8.TabIndex = 7
        Me.LabelControl8.Text = "to create a <b>10 day free live account</b>"
        '
        'linkCreateAccount
        '
        Me.linkCreateAccount.AutoSize = True
        Me.linkCreateAccount.BackColor = System.Drawing.Color.Transparent
        Me.linkCreateAccount.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.linkCreateAccount.ForeColor = System.Drawing.Color.White
        Me.linkCreateAccount.LinkColor = System.Drawing.SystemColors.HotTrack
        Me.linkCreateAccount.Location = New System.Drawing.Point(35, 278)
        Me.linkCreateAccount.Name = "linkCreateAccount"
        Me.linkCreateAccount.Size = New System.Drawing.Size(54, 13)
        Me.linkCreateAccount.TabIndex = 8
        Me.linkCreateAccount.TabStop = True
        Me.linkCreateAccount.Text = "Click Here"
        '
        'BtnLogOn
        '
        Me.BtnLogOn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnLogOn.Image = My.Resources.Resources.logon_state_0
        Me.BtnLogOn.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnLogOn.Location = New System.Drawing.Point(258, 110)
        Me.BtnLogOn.Name = "BtnLogOn"
        Me.BtnLogOn.Size = New System.Drawing.Size(52, 65)
        Me.BtnLogOn.TabIndex = 3
        Me.BtnLogOn.Text = "Sign in"
        '
        'DxError
        '
        Me.DxError.ContainerControl = Me
        '
        'PanelAccount
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.grpAccountSettings)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "PanelAccount"
        Me.Size = New System.Drawing.Size(1613, 727)
        Me.pnlNewUser.ResumeLayout(False)
        CType(Me.pnlOwnerDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOwnerDetails.ResumeLayout(False)
        CType(Me.tabUserDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUserDetails.ResumeLayout(False)
        Me.UserDetails.ResumeLayout(False)
        Me.UserDetails.PerformLayout()
        CType(Me.pnlMCName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMCName.ResumeLayout(False)
        Me.pnlMCName.PerformLayout()
        CType(Me.txtCompanyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWebsite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupUserAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupAddress.ResumeLayout(False)
        Me.popupAddress.PerformLayout()
        CType(Me.txtAddress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddressState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddressCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddressZip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddressCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MCDetails.ResumeLayout(False)
        Me.MCDetails.PerformLayout()
        CType(Me.txtMCWebsite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMCAddress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMCAddress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMCState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMCZip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMCCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMCEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMCContactName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMCTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMCName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.grpAccountSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAccountSettings.ResumeLayout(False)
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.popupForgottenPassword, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupForgottenPassword.ResumeLayout(False)
        Me.popupForgottenPassword.PerformLayout()
        CType(Me.txtForgottenEmailAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtForgottenUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        CType(Me.pnlLoggedOn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLoggedOn.ResumeLayout(False)
        Me.pnlLoggedOn.PerformLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlLogin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLogin.ResumeLayout(False)
        Me.pnlLogin.PerformLayout()
        CType(Me.ckRentalExchange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlUsernamePassword, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUsernamePassword.ResumeLayout(False)
        Me.pnlUsernamePassword.PerformLayout()
        CType(Me.txtUserPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckRememberPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLiveAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDemoAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
