<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddSuperSiteAgent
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddSuperSiteAgent))
        Me.btnCancelAddNewUser = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddSupersiteAgent = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTelephone = New DevExpress.XtraEditors.TextEdit()
        Me.lblTelephone = New System.Windows.Forms.Label()
        Me.txtNewUserName = New DevExpress.XtraEditors.TextEdit()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtNewPassword = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.cmbTitle = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancelAddNewUser
        '
        Me.btnCancelAddNewUser.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelAddNewUser.Image = My.Resources.Resources.navCancel16
        Me.btnCancelAddNewUser.Location = New System.Drawing.Point(214, 228)
        Me.btnCancelAddNewUser.Name = "btnCancelAddNewUser"
        Me.btnCancelAddNewUser.Size = New System.Drawing.Size(66, 25)
        Me.btnCancelAddNewUser.TabIndex = 8
        Me.btnCancelAddNewUser.Text = "Cancel"
        '
        'btnAddSupersiteAgent
        '
        Me.btnAddSupersiteAgent.Image = My.Resources.Resources.NavCreateUser16
        Me.btnAddSupersiteAgent.Location = New System.Drawing.Point(288, 228)
        Me.btnAddSupersiteAgent.Name = "btnAddSupersiteAgent"
        Me.btnAddSupersiteAgent.Size = New System.Drawing.Size(66, 25)
        Me.btnAddSupersiteAgent.TabIndex = 9
        Me.btnAddSupersiteAgent.Text = "Create"
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(172, 116)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.txtTelephone.Properties.Mask.SaveLiteral = False
        Me.txtTelephone.Properties.MaxLength = 40
        Me.txtTelephone.Size = New System.Drawing.Size(183, 20)
        Me.txtTelephone.TabIndex = 5
        '
        'lblTelephone
        '
        Me.lblTelephone.AutoSize = True
        Me.lblTelephone.Location = New System.Drawing.Point(77, 119)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(57, 13)
        Me.lblTelephone.TabIndex = 51
        Me.lblTelephone.Text = "Telephone"
        '
        'txtNewUserName
        '
        Me.txtNewUserName.Location = New System.Drawing.Point(172, 166)
        Me.txtNewUserName.Name = "txtNewUserName"
        Me.txtNewUserName.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.txtNewUserName.Properties.Mask.EditMask = "[a-zA-Z0-9-]+"
        Me.txtNewUserName.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtNewUserName.Properties.Mask.SaveLiteral = False
        Me.txtNewUserName.Properties.MaxLength = 25
        Me.txtNewUserName.Size = New System.Drawing.Size(183, 20)
        Me.txtNewUserName.TabIndex = 6
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(77, 197)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 13)
        Me.Label21.TabIndex = 48
        Me.Label21.Text = "Password"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(73, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(27, 13)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "Title"
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(142, 34)
        Me.txtFirstName.MaxLength = 40
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(96, 21)
        Me.txtFirstName.TabIndex = 1
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(261, 35)
        Me.txtLastName.MaxLength = 40
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(94, 21)
        Me.txtLastName.TabIndex = 2
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(77, 169)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 13)
        Me.Label20.TabIndex = 47
        Me.Label20.Text = "User Name"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(139, 18)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(58, 13)
        Me.Label27.TabIndex = 40
        Me.Label27.Text = "First Name"
        '
        'txtNewPassword
        '
        Me.txtNewPassword.Location = New System.Drawing.Point(172, 194)
        Me.txtNewPassword.MaxLength = 25
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPassword.Size = New System.Drawing.Size(183, 21)
        Me.txtNewPassword.TabIndex = 7
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(77, 91)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(73, 13)
        Me.Label28.TabIndex = 50
        Me.Label28.Text = "Email Address"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(258, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 13)
        Me.Label26.TabIndex = 49
        Me.Label26.Text = "Last Name"
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(172, 89)
        Me.txtEmailAddress.MaxLength = 120
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(183, 21)
        Me.txtEmailAddress.TabIndex = 4
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.navUserAccount32
        Me.PictureEdit1.Location = New System.Drawing.Point(12, 12)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Size = New System.Drawing.Size(45, 41)
        Me.PictureEdit1.TabIndex = 35
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(76, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "Company Name"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(171, 62)
        Me.txtCompanyName.MaxLength = 120
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(183, 21)
        Me.txtCompanyName.TabIndex = 3
        '
        'cmbTitle
        '
        Me.cmbTitle.EditValue = "--"
        Me.cmbTitle.Location = New System.Drawing.Point(76, 34)
        Me.cmbTitle.Name = "cmbTitle"
        Me.cmbTitle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTitle.Properties.Items.AddRange(New Object() {"--", "Mr", "Mrs", "Miss", "Ms", "Dr"})
        Me.cmbTitle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTitle.Size = New System.Drawing.Size(50, 20)
        Me.cmbTitle.TabIndex = 0
        '
        'frmAddSuperSiteAgent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelAddNewUser
        Me.ClientSize = New System.Drawing.Size(383, 277)
        Me.Controls.Add(Me.cmbTitle)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.txtTelephone)
        Me.Controls.Add(Me.lblTelephone)
        Me.Controls.Add(Me.txtNewUserName)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtNewPassword)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtEmailAddress)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.btnCancelAddNewUser)
        Me.Controls.Add(Me.btnAddSupersiteAgent)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddSuperSiteAgent"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add New SuperSite Agent"
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancelAddNewUser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddSupersiteAgent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtTelephone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTelephone As System.Windows.Forms.Label
    Friend WithEvents txtNewUserName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents cmbTitle As DevExpress.XtraEditors.ComboBoxEdit
End Class
