<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddNewUser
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
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.cmbTitle = New System.Windows.Forms.ComboBox()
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
        Me.btnAddNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.Error1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.txtNewUserName = New DevExpress.XtraEditors.TextEdit()
        Me.ckSendWelcomeEmail = New DevExpress.XtraEditors.CheckEdit()
        Me.lblTelephone = New System.Windows.Forms.Label()
        Me.txtTelephone = New DevExpress.XtraEditors.TextEdit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Error1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSendWelcomeEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.navUserAccount32
        Me.PictureEdit1.Location = New System.Drawing.Point(3, 3)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Size = New System.Drawing.Size(45, 41)
        Me.PictureEdit1.TabIndex = 0
        '
        'cmbTitle
        '
        Me.cmbTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTitle.FormattingEnabled = True
        Me.cmbTitle.Items.AddRange(New Object() {"--", "Mr", "Mrs", "Miss", "Ms", "Dr"})
        Me.cmbTitle.Location = New System.Drawing.Point(67, 25)
        Me.cmbTitle.Name = "cmbTitle"
        Me.cmbTitle.Size = New System.Drawing.Size(50, 21)
        Me.cmbTitle.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(68, 156)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 13)
        Me.Label21.TabIndex = 25
        Me.Label21.Text = "Password"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(64, 9)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(27, 13)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "Title"
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(133, 25)
        Me.txtFirstName.MaxLength = 40
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(96, 21)
        Me.txtFirstName.TabIndex = 1
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(252, 26)
        Me.txtLastName.MaxLength = 40
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(94, 21)
        Me.txtLastName.TabIndex = 2
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(68, 128)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 13)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "User Name"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(130, 9)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(58, 13)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "First Name"
        '
        'txtNewPassword
        '
        Me.txtNewPassword.Location = New System.Drawing.Point(163, 153)
        Me.txtNewPassword.MaxLength = 25
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPassword.Size = New System.Drawing.Size(183, 21)
        Me.txtNewPassword.TabIndex = 6
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(68, 66)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(73, 13)
        Me.Label28.TabIndex = 30
        Me.Label28.Text = "Email Address"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(249, 9)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 13)
        Me.Label26.TabIndex = 28
        Me.Label26.Text = "Last Name"
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(163, 64)
        Me.txtEmailAddress.MaxLength = 120
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(183, 21)
        Me.txtEmailAddress.TabIndex = 3
        '
        'btnAddNew
        '
        Me.btnAddNew.Location = New System.Drawing.Point(265, 209)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(81, 28)
        Me.btnAddNew.TabIndex = 9
        Me.btnAddNew.Text = "Create Owner"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(163, 209)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(77, 28)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Cancel"
        '
        'Error1
        '
        Me.Error1.ContainerControl = Me
        '
        'txtNewUserName
        '
        Me.txtNewUserName.Location = New System.Drawing.Point(163, 125)
        Me.txtNewUserName.Name = "txtNewUserName"
        Me.txtNewUserName.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.txtNewUserName.Properties.Mask.EditMask = "[a-zA-Z0-9-]+"
        Me.txtNewUserName.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtNewUserName.Properties.Mask.SaveLiteral = False
        Me.txtNewUserName.Properties.MaxLength = 25
        Me.txtNewUserName.Size = New System.Drawing.Size(183, 20)
        Me.txtNewUserName.TabIndex = 5
        '
        'ckSendWelcomeEmail
        '
        Me.ckSendWelcomeEmail.Location = New System.Drawing.Point(68, 185)
        Me.ckSendWelcomeEmail.Name = "ckSendWelcomeEmail"
        Me.ckSendWelcomeEmail.Properties.Caption = "Send welcome email to owner?"
        Me.ckSendWelcomeEmail.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckSendWelcomeEmail.Size = New System.Drawing.Size(277, 19)
        ToolTipTitleItem1.Text = "Send welcome email to owner?"
        ToolTipItem1.LeftIndent = 6
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ckSendWelcomeEmail.SuperTip = SuperToolTip1
        Me.ckSendWelcomeEmail.TabIndex = 7
        '
        'lblTelephone
        '
        Me.lblTelephone.AutoSize = True
        Me.lblTelephone.Location = New System.Drawing.Point(68, 94)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(57, 13)
        Me.lblTelephone.TabIndex = 33
        Me.lblTelephone.Text = "Telephone"
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(163, 91)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.txtTelephone.Properties.Mask.SaveLiteral = False
        Me.txtTelephone.Properties.MaxLength = 40
        Me.txtTelephone.Size = New System.Drawing.Size(183, 20)
        Me.txtTelephone.TabIndex = 4
        '
        'frmAddNewUser
        '
        Me.AcceptButton = Me.btnAddNew
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(371, 246)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtTelephone)
        Me.Controls.Add(Me.lblTelephone)
        Me.Controls.Add(Me.ckSendWelcomeEmail)
        Me.Controls.Add(Me.txtNewUserName)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAddNew)
        Me.Controls.Add(Me.cmbTitle)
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
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.LookAndFeel.SkinName = "Money Twins"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddNewUser"
        Me.Text = "Create New Owner"
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Error1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSendWelcomeEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents cmbTitle As System.Windows.Forms.ComboBox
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
    Friend WithEvents btnAddNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Error1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtNewUserName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ckSendWelcomeEmail As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtTelephone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTelephone As System.Windows.Forms.Label
End Class
