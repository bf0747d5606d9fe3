<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelCreditCardDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panelCreditCardDetails))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrentCard = New DevExpress.XtraEditors.LabelControl()
        Me.btnUpdateCard = New DevExpress.XtraEditors.DropDownButton()
        Me.popupUpdateCard = New DevExpress.XtraBars.PopupControlContainer()
        Me.btnCancelUpdateCard = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSubmitNewCardDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.txtZip = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCity = New DevExpress.XtraEditors.TextEdit()
        Me.txtStreetAddress = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNameOnCard = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSecurityCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCardNumber = New DevExpress.XtraEditors.TextEdit()
        Me.cmbExpiryYear = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbExpiryMonth = New DevExpress.XtraScheduler.UI.MonthEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCardType = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ImageCollectionCC = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnDeleteCard = New DevExpress.XtraEditors.SimpleButton()
        Me.lblReenableAccount = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupUpdateCard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupUpdateCard.SuspendLayout()
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStreetAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNameOnCard.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSecurityCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCardNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbExpiryYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbExpiryMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCardType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.AllowHtmlString = True
        Me.LabelControl1.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightBottom
        Me.LabelControl1.Location = New System.Drawing.Point(12, 52)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(322, 43)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "The payment details you enter here are used for payments to Cylavio Inc for the mo" & _
    "nthly subscription to 'Cylavio Property Manager'."
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.VisaMastercardSm
        Me.PictureEdit1.Location = New System.Drawing.Point(12, 232)
        Me.PictureEdit1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Size = New System.Drawing.Size(93, 29)
        Me.PictureEdit1.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(104, 15)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Card Type"
        '
        'lblCurrentCard
        '
        Me.lblCurrentCard.AllowHtmlString = True
        Me.lblCurrentCard.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblCurrentCard.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCurrentCard.Location = New System.Drawing.Point(22, 34)
        Me.lblCurrentCard.Name = "lblCurrentCard"
        Me.lblCurrentCard.Size = New System.Drawing.Size(271, 51)
        Me.lblCurrentCard.TabIndex = 5
        Me.lblCurrentCard.Text = "Current Card"
        '
        'btnUpdateCard
        '
        Me.btnUpdateCard.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnUpdateCard.DropDownControl = Me.popupUpdateCard
        Me.btnUpdateCard.Location = New System.Drawing.Point(237, 232)
        Me.btnUpdateCard.Name = "btnUpdateCard"
        Me.btnUpdateCard.Size = New System.Drawing.Size(97, 28)
        Me.btnUpdateCard.TabIndex = 0
        Me.btnUpdateCard.Text = "Update Card"
        '
        'popupUpdateCard
        '
        Me.popupUpdateCard.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupUpdateCard.Controls.Add(Me.btnCancelUpdateCard)
        Me.popupUpdateCard.Controls.Add(Me.LabelControl12)
        Me.popupUpdateCard.Controls.Add(Me.btnSubmitNewCardDetails)
        Me.popupUpdateCard.Controls.Add(Me.txtZip)
        Me.popupUpdateCard.Controls.Add(Me.LabelControl11)
        Me.popupUpdateCard.Controls.Add(Me.LabelControl10)
        Me.popupUpdateCard.Controls.Add(Me.txtCity)
        Me.popupUpdateCard.Controls.Add(Me.txtStreetAddress)
        Me.popupUpdateCard.Controls.Add(Me.LabelControl9)
        Me.popupUpdateCard.Controls.Add(Me.txtNameOnCard)
        Me.popupUpdateCard.Controls.Add(Me.LabelControl8)
        Me.popupUpdateCard.Controls.Add(Me.LabelControl7)
        Me.popupUpdateCard.Controls.Add(Me.txtSecurityCode)
        Me.popupUpdateCard.Controls.Add(Me.LabelControl6)
        Me.popupUpdateCard.Controls.Add(Me.txtCardNumber)
        Me.popupUpdateCard.Controls.Add(Me.cmbExpiryYear)
        Me.popupUpdateCard.Controls.Add(Me.LabelControl5)
        Me.popupUpdateCard.Controls.Add(Me.cmbExpiryMonth)
        Me.popupUpdateCard.Controls.Add(Me.LabelControl4)
        Me.popupUpdateCard.Controls.Add(Me.LabelControl2)
        Me.popupUpdateCard.Controls.Add(Me.cmbCardType)
        Me.popupUpdateCard.Location = New System.Drawing.Point(502, 353)
        Me.popupUpdateCard.Manager = Me.BarManager1
        Me.popupUpdateCard.Name = "popupUpdateCard"
        Me.popupUpdateCard.Size = New System.Drawing.Size(394, 276)
        Me.popupUpdateCard.TabIndex = 1
        Me.popupUpdateCard.Visible = False
        '
        'btnCancelUpdateCard
        '
        Me.btnCancelUpdateCard.Location = New System.Drawing.Point(241, 247)
        Me.btnCancelUpdateCard.Name = "btnCancelUpdateCard"
        Me.btnCancelUpdateCard.Size = New System.Drawing.Size(58, 25)
        Me.btnCancelUpdateCard.TabIndex = 22
        Me.btnCancelUpdateCard.Text = "Cancel"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(295, 70)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(4, 13)
        Me.LabelControl12.TabIndex = 21
        Me.LabelControl12.Text = "/"
        '
        'btnSubmitNewCardDetails
        '
        Me.btnSubmitNewCardDetails.Location = New System.Drawing.Point(307, 247)
        Me.btnSubmitNewCardDetails.Name = "btnSubmitNewCardDetails"
        Me.btnSubmitNewCardDetails.Size = New System.Drawing.Size(67, 26)
        Me.btnSubmitNewCardDetails.TabIndex = 9
        Me.btnSubmitNewCardDetails.Text = "Submit"
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(176, 213)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Properties.Mask.ShowPlaceHolders = False
        Me.txtZip.Properties.MaxLength = 30
        Me.txtZip.Properties.NullValuePrompt = "Zip / Postal Code"
        Me.txtZip.Size = New System.Drawing.Size(88, 20)
        Me.txtZip.TabIndex = 8
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(62, 216)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(105, 13)
        Me.LabelControl11.TabIndex = 18
        Me.LabelControl11.Text = "Zip / Post Code"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(62, 190)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(105, 13)
        Me.LabelControl10.TabIndex = 17
        Me.LabelControl10.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(176, 187)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Properties.Mask.ShowPlaceHolders = False
        Me.txtCity.Properties.MaxLength = 30
        Me.txtCity.Properties.NullValuePrompt = "City"
        Me.txtCity.Size = New System.Drawing.Size(133, 20)
        Me.txtCity.TabIndex = 7
        '
        'txtStreetAddress
        '
        Me.txtStreetAddress.Location = New System.Drawing.Point(176, 161)
        Me.txtStreetAddress.Name = "txtStreetAddress"
        Me.txtStreetAddress.Properties.Mask.ShowPlaceHolders = False
        Me.txtStreetAddress.Properties.MaxLength = 30
        Me.txtStreetAddress.Properties.NullValuePrompt = "Number and Street Name"
        Me.txtStreetAddress.Size = New System.Drawing.Size(198, 20)
        Me.txtStreetAddress.TabIndex = 6
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(59, 164)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl9.TabIndex = 14
        Me.LabelControl9.Text = "Number / Street"
        '
        'txtNameOnCard
        '
        Me.txtNameOnCard.Location = New System.Drawing.Point(176, 135)
        Me.txtNameOnCard.Name = "txtNameOnCard"
        Me.txtNameOnCard.Properties.Mask.ShowPlaceHolders = False
        Me.txtNameOnCard.Properties.MaxLength = 30
        Me.txtNameOnCard.Properties.NullValuePrompt = "Your name as it appears on the card"
        Me.txtNameOnCard.Size = New System.Drawing.Size(198, 20)
        Me.txtNameOnCard.TabIndex = 5
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(59, 138)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl8.TabIndex = 12
        Me.LabelControl8.Text = "Name on Card"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Location = New System.Drawing.Point(15, 119)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl7.TabIndex = 11
        Me.LabelControl7.Text = "Billing Details"
        '
        'txtSecurityCode
        '
        Me.txtSecurityCode.Location = New System.Drawing.Point(175, 93)
        Me.txtSecurityCode.Name = "txtSecurityCode"
        Me.txtSecurityCode.Properties.Mask.ShowPlaceHolders = False
        Me.txtSecurityCode.Properties.MaxLength = 4
        Me.txtSecurityCode.Properties.NullValuePrompt = "Security"
        Me.txtSecurityCode.Size = New System.Drawing.Size(55, 20)
        Me.txtSecurityCode.TabIndex = 4
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(59, 96)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl6.TabIndex = 9
        Me.LabelControl6.Text = "Security Code"
        '
        'txtCardNumber
        '
        Me.txtCardNumber.Location = New System.Drawing.Point(176, 41)
        Me.txtCardNumber.Name = "txtCardNumber"
        Me.txtCardNumber.Properties.Mask.ShowPlaceHolders = False
        Me.txtCardNumber.Properties.MaxLength = 30
        Me.txtCardNumber.Properties.NullValuePrompt = "Enter Card Number"
        Me.txtCardNumber.Size = New System.Drawing.Size(198, 20)
        Me.txtCardNumber.TabIndex = 1
        '
        'cmbExpiryYear
        '
        Me.cmbExpiryYear.Location = New System.Drawing.Point(307, 67)
        Me.cmbExpiryYear.Name = "cmbExpiryYear"
        Me.cmbExpiryYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbExpiryYear.Properties.NullValuePrompt = "Expiry Year"
        Me.cmbExpiryYear.Size = New System.Drawing.Size(67, 20)
        Me.cmbExpiryYear.TabIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(104, 44)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl5.TabIndex = 6
        Me.LabelControl5.Text = "Card Number"
        '
        'cmbExpiryMonth
        '
        Me.cmbExpiryMonth.Location = New System.Drawing.Point(175, 67)
        Me.cmbExpiryMonth.Name = "cmbExpiryMonth"
        Me.cmbExpiryMonth.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmbExpiryMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbExpiryMonth.Properties.DropDownRows = 12
        Me.cmbExpiryMonth.Properties.NullValuePrompt = "Expiry Month"
        Me.cmbExpiryMonth.Properties.NullValuePromptShowForEmptyValue = True
        Me.cmbExpiryMonth.Size = New System.Drawing.Size(112, 20)
        Me.cmbExpiryMonth.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(59, 70)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "Expiry Month / Year"
        '
        'cmbCardType
        '
        Me.cmbCardType.EditValue = "Visa"
        Me.cmbCardType.Location = New System.Drawing.Point(175, 12)
        Me.cmbCardType.MenuManager = Me.BarManager1
        Me.cmbCardType.Name = "cmbCardType"
        Me.cmbCardType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCardType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Visa", "Visa", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Master Card", "Master Card", 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("American Express", "American Express", 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Discover", "Discover", 4), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Diners", "Diners", 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("JCB", "JCB", 5)})
        Me.cmbCardType.Properties.LargeImages = Me.ImageCollectionCC
        Me.cmbCardType.Properties.SmallImages = Me.ImageCollectionCC
        Me.cmbCardType.Size = New System.Drawing.Size(155, 22)
        Me.cmbCardType.TabIndex = 0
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
        Me.barDockControlTop.Size = New System.Drawing.Size(920, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 648)
        Me.barDockControlBottom.Size = New System.Drawing.Size(920, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 648)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(920, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 648)
        '
        'ImageCollectionCC
        '
        Me.ImageCollectionCC.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageCollectionCC.ImageStream = CType(resources.GetObject("ImageCollectionCC.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionCC.Images.SetKeyName(0, "navCCVisa20.png")
        Me.ImageCollectionCC.Images.SetKeyName(1, "navCCMasterCard20.png")
        Me.ImageCollectionCC.Images.SetKeyName(2, "navCCAmex20.png")
        Me.ImageCollectionCC.Images.SetKeyName(3, "navCCDiners20.png")
        Me.ImageCollectionCC.Images.SetKeyName(4, "navCCDiscover20.png")
        Me.ImageCollectionCC.Images.SetKeyName(5, "navCCJCB20.png")
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lblCurrentCard)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 112)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(322, 102)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "Card Currently on File"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Image = My.Resources.Resources.navPadlock
        Me.LabelControl3.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl3.Location = New System.Drawing.Point(12, 15)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(226, 20)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = " This is a secure, encrypted SSL page"
        '
        'btnDeleteCard
        '
        Me.btnDeleteCard.Image = My.Resources.Resources.navCancel16
        Me.btnDeleteCard.Location = New System.Drawing.Point(122, 232)
        Me.btnDeleteCard.Name = "btnDeleteCard"
        Me.btnDeleteCard.Size = New System.Drawing.Size(100, 28)
        Me.btnDeleteCard.TabIndex = 9
        Me.btnDeleteCard.Text = "Remove Card"
        '
        'lblReenableAccount
        '
        Me.lblReenableAccount.AllowHtmlString = True
        Me.lblReenableAccount.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblReenableAccount.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblReenableAccount.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblReenableAccount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblReenableAccount.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightBottom
        Me.lblReenableAccount.Location = New System.Drawing.Point(12, 292)
        Me.lblReenableAccount.Name = "lblReenableAccount"
        Me.lblReenableAccount.Size = New System.Drawing.Size(322, 43)
        Me.lblReenableAccount.TabIndex = 14
        Me.lblReenableAccount.Text = "Once you have updated your card details, contact Cylavio who will then re-enable y" & _
    "our account. "
        Me.lblReenableAccount.Visible = False
        '
        'panelCreditCardDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblReenableAccount)
        Me.Controls.Add(Me.btnDeleteCard)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.popupUpdateCard)
        Me.Controls.Add(Me.btnUpdateCard)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "panelCreditCardDetails"
        Me.Size = New System.Drawing.Size(920, 648)
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupUpdateCard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupUpdateCard.ResumeLayout(False)
        Me.popupUpdateCard.PerformLayout()
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStreetAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNameOnCard.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSecurityCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCardNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbExpiryYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbExpiryMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCardType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrentCard As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnUpdateCard As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popupUpdateCard As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents cmbExpiryMonth As DevExpress.XtraScheduler.UI.MonthEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbExpiryYear As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSecurityCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCardNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNameOnCard As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSubmitNewCardDetails As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtZip As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStreetAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents cmbCardType As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents ImageCollectionCC As DevExpress.Utils.ImageCollection
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents btnCancelUpdateCard As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnDeleteCard As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblReenableAccount As DevExpress.XtraEditors.LabelControl
End Class
