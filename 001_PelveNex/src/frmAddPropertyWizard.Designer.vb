<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddPropertyWizard
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddPropertyWizard))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl
        Me.wizWelcomePage = New DevExpress.XtraWizard.WelcomeWizardPage
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit
        Me.wizCreateProperty = New DevExpress.XtraWizard.WizardPage
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.cmbBathrooms = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.cmbSleeps = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.cmbBedrooms = New DevExpress.XtraEditors.ComboBoxEdit
        Me.txtPropertyName = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.PictureEdit5 = New DevExpress.XtraEditors.PictureEdit
        Me.wizCompleteSummary = New DevExpress.XtraWizard.CompletionWizardPage
        Me.lblPropertyID = New DevExpress.XtraEditors.LabelControl
        Me.lblPropertyName = New DevExpress.XtraEditors.LabelControl
        Me.lblOwner = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.PictureEdit6 = New DevExpress.XtraEditors.PictureEdit
        Me.wizAddNewOwner = New DevExpress.XtraWizard.WizardPage
        Me.txtNewPassword = New DevExpress.XtraEditors.TextEdit
        Me.txtNewUserName = New DevExpress.XtraEditors.TextEdit
        Me.txtEmailAddress = New DevExpress.XtraEditors.TextEdit
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit
        Me.cmbTitle = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.ckSendWelcomeEmail = New DevExpress.XtraEditors.CheckEdit
        Me.PictureEdit4 = New DevExpress.XtraEditors.PictureEdit
        Me.wizSelectOwner = New DevExpress.XtraWizard.WizardPage
        Me.PictureEdit3 = New DevExpress.XtraEditors.PictureEdit
        Me.gleOwner = New DevExpress.XtraEditors.GridLookUpEdit
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ckNewOwner = New DevExpress.XtraEditors.CheckEdit
        Me.ckExistingOwner = New DevExpress.XtraEditors.CheckEdit
        Me.pnlAOACategory = New DevExpress.XtraEditors.PanelControl
        Me.gleAOACategory = New DevExpress.XtraEditors.GridLookUpEdit
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.ckAOAProperty = New DevExpress.XtraEditors.CheckEdit
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.wizWelcomePage.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wizCreateProperty.SuspendLayout()
        CType(Me.cmbBathrooms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeps.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBedrooms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPropertyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wizCompleteSummary.SuspendLayout()
        CType(Me.PictureEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wizAddNewOwner.SuspendLayout()
        CType(Me.txtNewPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSendWelcomeEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wizSelectOwner.SuspendLayout()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleOwner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckNewOwner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckExistingOwner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlAOACategory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAOACategory.SuspendLayout()
        CType(Me.gleAOACategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAOAProperty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl1
        '
        Me.WizardControl1.Controls.Add(Me.wizWelcomePage)
        Me.WizardControl1.Controls.Add(Me.wizCreateProperty)
        Me.WizardControl1.Controls.Add(Me.wizCompleteSummary)
        Me.WizardControl1.Controls.Add(Me.wizAddNewOwner)
        Me.WizardControl1.Controls.Add(Me.wizSelectOwner)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.wizWelcomePage, Me.wizSelectOwner, Me.wizAddNewOwner, Me.wizCreateProperty, Me.wizCompleteSummary})
        Me.WizardControl1.Size = New System.Drawing.Size(579, 395)
        Me.WizardControl1.Text = "Add New Property Wizard"
        Me.WizardControl1.TitleImage = Global.PelveNex.My.Resources.Resources.navPropertyDetalsIcon16
        Me.WizardControl1.WizardStyle = DevExpress.XtraWizard.WizardStyle.WizardAero
        '
        'wizWelcomePage
        '
        Me.wizWelcomePage.Controls.Add(Me.LabelControl1)
        Me.wizWelcomePage.Controls.Add(Me.PictureEdit1)
        Me.wizWelcomePage.IntroductionText = "This wizard will guide you through the steps necessary to add a new property."
        Me.wizWelcomePage.Name = "wizWelcomePage"
        Me.wizWelcomePage.Size = New System.Drawing.Size(519, 233)
        Me.wizWelcomePage.Text = "Welcome to the New Property Wizard"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Location = New System.Drawing.Point(122, 163)
        Me.LabelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(376, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "This wizard will guide you through the steps necessary to add a new property."
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureEdit1.EditValue = Global.PelveNex.My.Resources.Resources.Wizard
        Me.PictureEdit1.Location = New System.Drawing.Point(0, 0)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit1.Size = New System.Drawing.Size(160, 233)
        Me.PictureEdit1.TabIndex = 1
        '
        'wizCreateProperty
        '
        Me.wizCreateProperty.Controls.Add(Me.pnlAOACategory)
        Me.wizCreateProperty.Controls.Add(Me.LabelControl12)
        Me.wizCreateProperty.Controls.Add(Me.LabelControl11)
        Me.wizCreateProperty.Controls.Add(Me.cmbBathrooms)
        Me.wizCreateProperty.Controls.Add(Me.LabelControl10)
        Me.wizCreateProperty.Controls.Add(Me.cmbSleeps)
        Me.wizCreateProperty.Controls.Add(Me.LabelControl9)
        Me.wizCreateProperty.Controls.Add(Me.cmbBedrooms)
        Me.wizCreateProperty.Controls.Add(Me.txtPropertyName)
        Me.wizCreateProperty.Controls.Add(Me.LabelControl6)
        Me.wizCreateProperty.Controls.Add(Me.PictureEdit5)
        Me.wizCreateProperty.Name = "wizCreateProperty"
        Me.wizCreateProperty.Size = New System.Drawing.Size(519, 233)
        Me.wizCreateProperty.Text = "Create Property"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(61, 202)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(333, 13)
        Me.LabelControl12.TabIndex = 36
        Me.LabelControl12.Text = "The details you enter above can be updated at any time in the future"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(186, 99)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl11.TabIndex = 35
        Me.LabelControl11.Text = "Bathrooms"
        '
        'cmbBathrooms
        '
        Me.cmbBathrooms.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.cmbBathrooms.Location = New System.Drawing.Point(278, 96)
        Me.cmbBathrooms.Name = "cmbBathrooms"
        Me.cmbBathrooms.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBathrooms.Properties.Items.AddRange(New Object() {"1", "1.5", "2", "2.5", "3", "3.5", "4", "4.5", "5", "5.5", "6", "6.5", "7", "7.5", "8", "8.5"})
        Me.cmbBathrooms.Size = New System.Drawing.Size(51, 20)
        Me.cmbBathrooms.TabIndex = 34
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(206, 73)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl10.TabIndex = 33
        Me.LabelControl10.Text = "Sleeps"
        '
        'cmbSleeps
        '
        Me.cmbSleeps.EditValue = 6
        Me.cmbSleeps.Location = New System.Drawing.Point(278, 70)
        Me.cmbSleeps.Name = "cmbSleeps"
        Me.cmbSleeps.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeps.Properties.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbSleeps.Size = New System.Drawing.Size(51, 20)
        Me.cmbSleeps.TabIndex = 32
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(190, 47)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl9.TabIndex = 31
        Me.LabelControl9.Text = "Bedrooms"
        '
        'cmbBedrooms
        '
        Me.cmbBedrooms.EditValue = 3
        Me.cmbBedrooms.Location = New System.Drawing.Point(278, 44)
        Me.cmbBedrooms.Name = "cmbBedrooms"
        Me.cmbBedrooms.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBedrooms.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cmbBedrooms.Size = New System.Drawing.Size(51, 20)
        Me.cmbBedrooms.TabIndex = 30
        '
        'txtPropertyName
        '
        Me.txtPropertyName.EditValue = ""
        Me.txtPropertyName.Location = New System.Drawing.Point(278, 18)
        Me.txtPropertyName.Name = "txtPropertyName"
        Me.txtPropertyName.Properties.MaxLength = 30
        Me.txtPropertyName.Size = New System.Drawing.Size(176, 20)
        Me.txtPropertyName.TabIndex = 29
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(85, 21)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(152, 13)
        Me.LabelControl6.TabIndex = 28
        Me.LabelControl6.Text = "Enter the name of this property"
        '
        'PictureEdit5
        '
        Me.PictureEdit5.EditValue = Global.PelveNex.My.Resources.Resources.navPropertyDetalsIcon32
        Me.PictureEdit5.Location = New System.Drawing.Point(3, 3)
        Me.PictureEdit5.Name = "PictureEdit5"
        Me.PictureEdit5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit5.Size = New System.Drawing.Size(38, 35)
        Me.PictureEdit5.TabIndex = 3
        '
        'wizCompleteSummary
        '
        Me.wizCompleteSummary.AllowBack = False
        Me.wizCompleteSummary.AllowCancel = False
        Me.wizCompleteSummary.AllowNext = False
        Me.wizCompleteSummary.Controls.Add(Me.lblPropertyID)
        Me.wizCompleteSummary.Controls.Add(Me.lblPropertyName)
        Me.wizCompleteSummary.Controls.Add(Me.lblOwner)
        Me.wizCompleteSummary.Controls.Add(Me.LabelControl16)
        Me.wizCompleteSummary.Controls.Add(Me.LabelControl15)
        Me.wizCompleteSummary.Controls.Add(Me.LabelControl14)
        Me.wizCompleteSummary.Controls.Add(Me.LabelControl13)
        Me.wizCompleteSummary.Controls.Add(Me.PictureEdit6)
        Me.wizCompleteSummary.Name = "wizCompleteSummary"
        Me.wizCompleteSummary.Size = New System.Drawing.Size(519, 233)
        Me.wizCompleteSummary.Text = "Your new property has been added"
        '
        'lblPropertyID
        '
        Me.lblPropertyID.Location = New System.Drawing.Point(238, 113)
        Me.lblPropertyID.Name = "lblPropertyID"
        Me.lblPropertyID.Size = New System.Drawing.Size(63, 13)
        Me.lblPropertyID.TabIndex = 11
        Me.lblPropertyID.Text = "lblPropertyID"
        '
        'lblPropertyName
        '
        Me.lblPropertyName.Location = New System.Drawing.Point(238, 84)
        Me.lblPropertyName.Name = "lblPropertyName"
        Me.lblPropertyName.Size = New System.Drawing.Size(79, 13)
        Me.lblPropertyName.TabIndex = 10
        Me.lblPropertyName.Text = "lblPropertyName"
        '
        'lblOwner
        '
        Me.lblOwner.Location = New System.Drawing.Point(238, 55)
        Me.lblOwner.Name = "lblOwner"
        Me.lblOwner.Size = New System.Drawing.Size(42, 13)
        Me.lblOwner.TabIndex = 9
        Me.lblOwner.Text = "lblOwner"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(114, 113)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl16.TabIndex = 8
        Me.LabelControl16.Text = "Property ID"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(114, 84)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl15.TabIndex = 7
        Me.LabelControl15.Text = "Property Name"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(114, 55)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl14.TabIndex = 6
        Me.LabelControl14.Text = "Owner"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(87, 22)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(295, 13)
        Me.LabelControl13.TabIndex = 5
        Me.LabelControl13.Text = "Your new property has been added with the following details:"
        '
        'PictureEdit6
        '
        Me.PictureEdit6.EditValue = Global.PelveNex.My.Resources.Resources.navPropertyDetalsIcon32
        Me.PictureEdit6.Location = New System.Drawing.Point(3, 3)
        Me.PictureEdit6.Name = "PictureEdit6"
        Me.PictureEdit6.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit6.Size = New System.Drawing.Size(38, 35)
        Me.PictureEdit6.TabIndex = 4
        '
        'wizAddNewOwner
        '
        Me.wizAddNewOwner.Controls.Add(Me.txtNewPassword)
        Me.wizAddNewOwner.Controls.Add(Me.txtNewUserName)
        Me.wizAddNewOwner.Controls.Add(Me.txtEmailAddress)
        Me.wizAddNewOwner.Controls.Add(Me.txtLastName)
        Me.wizAddNewOwner.Controls.Add(Me.txtFirstName)
        Me.wizAddNewOwner.Controls.Add(Me.cmbTitle)
        Me.wizAddNewOwner.Controls.Add(Me.LabelControl8)
        Me.wizAddNewOwner.Controls.Add(Me.LabelControl7)
        Me.wizAddNewOwner.Controls.Add(Me.LabelControl5)
        Me.wizAddNewOwner.Controls.Add(Me.LabelControl4)
        Me.wizAddNewOwner.Controls.Add(Me.LabelControl3)
        Me.wizAddNewOwner.Controls.Add(Me.LabelControl2)
        Me.wizAddNewOwner.Controls.Add(Me.ckSendWelcomeEmail)
        Me.wizAddNewOwner.Controls.Add(Me.PictureEdit4)
        Me.wizAddNewOwner.Name = "wizAddNewOwner"
        Me.wizAddNewOwner.Size = New System.Drawing.Size(519, 233)
        Me.wizAddNewOwner.Text = "Add New Owner"
        '
        'txtNewPassword
        '
        Me.txtNewPassword.EditValue = ""
        Me.txtNewPassword.Location = New System.Drawing.Point(203, 119)
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.Properties.MaxLength = 25
        Me.txtNewPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPassword.Size = New System.Drawing.Size(183, 20)
        Me.txtNewPassword.TabIndex = 55
        '
        'txtNewUserName
        '
        Me.txtNewUserName.EditValue = ""
        Me.txtNewUserName.Location = New System.Drawing.Point(203, 93)
        Me.txtNewUserName.Name = "txtNewUserName"
        Me.txtNewUserName.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.txtNewUserName.Properties.Mask.EditMask = "[a-zA-Z0-9-]+"
        Me.txtNewUserName.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtNewUserName.Properties.Mask.SaveLiteral = False
        Me.txtNewUserName.Properties.MaxLength = 25
        Me.txtNewUserName.Size = New System.Drawing.Size(183, 20)
        Me.txtNewUserName.TabIndex = 54
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.EditValue = ""
        Me.txtEmailAddress.Location = New System.Drawing.Point(203, 52)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Properties.MaxLength = 120
        Me.txtEmailAddress.Size = New System.Drawing.Size(183, 20)
        Me.txtEmailAddress.TabIndex = 52
        '
        'txtLastName
        '
        Me.txtLastName.EditValue = ""
        Me.txtLastName.Location = New System.Drawing.Point(346, 18)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Properties.MaxLength = 40
        Me.txtLastName.Size = New System.Drawing.Size(116, 20)
        Me.txtLastName.TabIndex = 51
        '
        'txtFirstName
        '
        Me.txtFirstName.EditValue = ""
        Me.txtFirstName.Location = New System.Drawing.Point(203, 18)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Properties.MaxLength = 40
        Me.txtFirstName.Size = New System.Drawing.Size(116, 20)
        Me.txtFirstName.TabIndex = 50
        '
        'cmbTitle
        '
        Me.cmbTitle.EditValue = "--"
        Me.cmbTitle.Location = New System.Drawing.Point(90, 18)
        Me.cmbTitle.Name = "cmbTitle"
        Me.cmbTitle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTitle.Properties.Items.AddRange(New Object() {"--", "Mr", "Mrs", "Miss", "Ms", "Dr"})
        Me.cmbTitle.Size = New System.Drawing.Size(66, 20)
        Me.cmbTitle.TabIndex = 49
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(90, 122)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl8.TabIndex = 48
        Me.LabelControl8.Text = "Password"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(90, 96)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl7.TabIndex = 47
        Me.LabelControl7.Text = "Username"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(90, 55)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl5.TabIndex = 45
        Me.LabelControl5.Text = "Email Address"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(346, 3)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl4.TabIndex = 44
        Me.LabelControl4.Text = "Last Name"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(203, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl3.TabIndex = 43
        Me.LabelControl3.Text = "First Name"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(90, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl2.TabIndex = 42
        Me.LabelControl2.Text = "Title"
        '
        'ckSendWelcomeEmail
        '
        Me.ckSendWelcomeEmail.Location = New System.Drawing.Point(203, 190)
        Me.ckSendWelcomeEmail.Name = "ckSendWelcomeEmail"
        Me.ckSendWelcomeEmail.Properties.Caption = "Send welcome email to owner?"
        Me.ckSendWelcomeEmail.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckSendWelcomeEmail.Size = New System.Drawing.Size(183, 19)
        ToolTipTitleItem1.Text = "Send welcome email to owner?"
        ToolTipItem1.LeftIndent = 6
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ckSendWelcomeEmail.SuperTip = SuperToolTip1
        Me.ckSendWelcomeEmail.TabIndex = 36
        '
        'PictureEdit4
        '
        Me.PictureEdit4.EditValue = Global.PelveNex.My.Resources.Resources.editUser_state_0
        Me.PictureEdit4.Location = New System.Drawing.Point(3, 3)
        Me.PictureEdit4.Name = "PictureEdit4"
        Me.PictureEdit4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit4.Size = New System.Drawing.Size(39, 42)
        Me.PictureEdit4.TabIndex = 7
        '
        'wizSelectOwner
        '
        Me.wizSelectOwner.Controls.Add(Me.PictureEdit3)
        Me.wizSelectOwner.Controls.Add(Me.gleOwner)
        Me.wizSelectOwner.Controls.Add(Me.ckNewOwner)
        Me.wizSelectOwner.Controls.Add(Me.ckExistingOwner)
        Me.wizSelectOwner.Name = "wizSelectOwner"
        Me.wizSelectOwner.Size = New System.Drawing.Size(519, 233)
        Me.wizSelectOwner.Text = "Select Owner"
        '
        'PictureEdit3
        '
        Me.PictureEdit3.EditValue = Global.PelveNex.My.Resources.Resources.navUserAccount32
        Me.PictureEdit3.Location = New System.Drawing.Point(3, 3)
        Me.PictureEdit3.Name = "PictureEdit3"
        Me.PictureEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit3.Size = New System.Drawing.Size(38, 35)
        Me.PictureEdit3.TabIndex = 6
        '
        'gleOwner
        '
        Me.gleOwner.Location = New System.Drawing.Point(274, 80)
        Me.gleOwner.Name = "gleOwner"
        Me.gleOwner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleOwner.Properties.DisplayMember = "Name"
        Me.gleOwner.Properties.ValueMember = "ID"
        Me.gleOwner.Properties.View = Me.GridLookUpEdit1View
        Me.gleOwner.Size = New System.Drawing.Size(188, 20)
        Me.gleOwner.TabIndex = 5
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceOddRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowAutoFilterRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "Name"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ShowCaption = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'ckNewOwner
        '
        Me.ckNewOwner.Location = New System.Drawing.Point(123, 115)
        Me.ckNewOwner.Name = "ckNewOwner"
        Me.ckNewOwner.Properties.Caption = "Create a new owner"
        Me.ckNewOwner.Properties.RadioGroupIndex = 0
        Me.ckNewOwner.Size = New System.Drawing.Size(139, 19)
        Me.ckNewOwner.TabIndex = 4
        Me.ckNewOwner.TabStop = False
        '
        'ckExistingOwner
        '
        Me.ckExistingOwner.EditValue = True
        Me.ckExistingOwner.Location = New System.Drawing.Point(123, 81)
        Me.ckExistingOwner.Name = "ckExistingOwner"
        Me.ckExistingOwner.Properties.Caption = "Use this owner"
        Me.ckExistingOwner.Properties.RadioGroupIndex = 0
        Me.ckExistingOwner.Size = New System.Drawing.Size(117, 19)
        Me.ckExistingOwner.TabIndex = 3
        '
        'pnlAOACategory
        '
        Me.pnlAOACategory.Controls.Add(Me.ckAOAProperty)
        Me.pnlAOACategory.Controls.Add(Me.gleAOACategory)
        Me.pnlAOACategory.Controls.Add(Me.LabelControl19)
        Me.pnlAOACategory.Location = New System.Drawing.Point(85, 126)
        Me.pnlAOACategory.Name = "pnlAOACategory"
        Me.pnlAOACategory.Size = New System.Drawing.Size(345, 60)
        Me.pnlAOACategory.TabIndex = 37
        Me.pnlAOACategory.Visible = False
        '
        'gleAOACategory
        '
        Me.gleAOACategory.EditValue = "Not specified"
        Me.gleAOACategory.Enabled = False
        Me.gleAOACategory.Location = New System.Drawing.Point(140, 28)
        Me.gleAOACategory.Name = "gleAOACategory"
        Me.gleAOACategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleAOACategory.Properties.DisplayMember = "Description"
        Me.gleAOACategory.Properties.NullText = "Not specified"
        Me.gleAOACategory.Properties.ValueMember = "ID"
        Me.gleAOACategory.Properties.View = Me.GridView1
        Me.gleAOACategory.Size = New System.Drawing.Size(195, 20)
        Me.gleAOACategory.TabIndex = 1
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn4, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "ID"
        Me.GridColumn2.FieldName = "ID"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "AOA Category"
        Me.GridColumn3.FieldName = "Description"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Rank"
        Me.GridColumn4.FieldName = "Rank"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(140, 9)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl19.TabIndex = 0
        Me.LabelControl19.Text = "Category"
        '
        'ckAOAProperty
        '
        Me.ckAOAProperty.Location = New System.Drawing.Point(5, 6)
        Me.ckAOAProperty.Name = "ckAOAProperty"
        Me.ckAOAProperty.Properties.Caption = "AOA Property?"
        Me.ckAOAProperty.Size = New System.Drawing.Size(105, 19)
        Me.ckAOAProperty.TabIndex = 2
        '
        'frmAddPropertyWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(579, 395)
        Me.Controls.Add(Me.WizardControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddPropertyWizard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Property Wizard"
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.wizWelcomePage.ResumeLayout(False)
        Me.wizWelcomePage.PerformLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wizCreateProperty.ResumeLayout(False)
        Me.wizCreateProperty.PerformLayout()
        CType(Me.cmbBathrooms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeps.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBedrooms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPropertyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wizCompleteSummary.ResumeLayout(False)
        Me.wizCompleteSummary.PerformLayout()
        CType(Me.PictureEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wizAddNewOwner.ResumeLayout(False)
        Me.wizAddNewOwner.PerformLayout()
        CType(Me.txtNewPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSendWelcomeEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wizSelectOwner.ResumeLayout(False)
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleOwner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckNewOwner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckExistingOwner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlAOACategory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAOACategory.ResumeLayout(False)
        Me.pnlAOACategory.PerformLayout()
        CType(Me.gleAOACategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAOAProperty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents wizWelcomePage As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents wizCreateProperty As DevExpress.XtraWizard.WizardPage
    Friend WithEvents wizCompleteSummary As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents wizAddNewOwner As DevExpress.XtraWizard.WizardPage
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents wizSelectOwner As DevExpress.XtraWizard.WizardPage
    Friend WithEvents gleOwner As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ckNewOwner As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckExistingOwner As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit4 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit3 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit5 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit6 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbTitle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckSendWelcomeEmail As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmailAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNewUserName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNewPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPropertyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBathrooms As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSleeps As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBedrooms As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblPropertyID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPropertyName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOwner As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlAOACategory As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ckAOAProperty As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gleAOACategory As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
End Class
