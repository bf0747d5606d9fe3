<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopupContact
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
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompanyName = New DevExpress.XtraEditors.LabelControl()
        Me.lblJobTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmailAddress = New DevExpress.XtraEditors.LabelControl()
        Me.lblWebsite = New DevExpress.XtraEditors.LabelControl()
        Me.lblTel1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTel2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblFax = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.txtCompanyName = New DevExpress.XtraEditors.TextEdit()
        Me.txtJobTitle = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelephone1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelephone2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtFax = New DevExpress.XtraEditors.TextEdit()
        Me.txtCategory = New DevExpress.XtraEditors.TextEdit()
        Me.txtSubCategory = New DevExpress.XtraEditors.TextEdit()
        Me.txtNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.txtWebsite = New System.Windows.Forms.LinkLabel()
        Me.txtEmail = New System.Windows.Forms.LinkLabel()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompanyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJobTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelephone1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelephone2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Appearance.Options.UseTextOptions = True
        Me.lblName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblName.Location = New System.Drawing.Point(12, 12)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(75, 17)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Appearance.Options.UseTextOptions = True
        Me.lblCompanyName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblCompanyName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCompanyName.Location = New System.Drawing.Point(12, 38)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(75, 13)
        Me.lblCompanyName.TabIndex = 1
        Me.lblCompanyName.Text = "Company Name"
        '
        'lblJobTitle
        '
        Me.lblJobTitle.Appearance.Options.UseTextOptions = True
        Me.lblJobTitle.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblJobTitle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblJobTitle.Location = New System.Drawing.Point(12, 64)
        Me.lblJobTitle.Name = "lblJobTitle"
        Me.lblJobTitle.Size = New System.Drawing.Size(75, 17)
        Me.lblJobTitle.TabIndex = 2
        Me.lblJobTitle.Text = "Job Title"
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.Appearance.Options.UseTextOptions = True
        Me.lblEmailAddress.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblEmailAddress.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblEmailAddress.Location = New System.Drawing.Point(12, 90)
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Size = New System.Drawing.Size(75, 17)
        Me.lblEmailAddress.TabIndex = 3
        Me.lblEmailAddress.Text = "Email"
        '
        'lblWebsite
        '
        Me.lblWebsite.Appearance.Options.UseTextOptions = True
        Me.lblWebsite.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblWebsite.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblWebsite.Location = New System.Drawing.Point(12, 116)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Size = New System.Drawing.Size(75, 17)
        Me.lblWebsite.TabIndex = 4
        Me.lblWebsite.Text = "Website"
        '
        'lblTel1
        '
        Me.lblTel1.Appearance.Options.UseTextOptions = True
        Me.lblTel1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTel1.Location = New System.Drawing.Point(12, 142)
        Me.lblTel1.Name = "lblTel1"
        Me.lblTel1.Size = New System.Drawing.Size(75, 17)
        Me.lblTel1.TabIndex = 5
        Me.lblTel1.Text = "Telephone1"
        '
        'lblTel2
        '
        Me.lblTel2.Appearance.Options.UseTextOptions = True
        Me.lblTel2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTel2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTel2.Location = New System.Drawing.Point(12, 168)
        Me.lblTel2.Name = "lblTel2"
        Me.lblTel2.Size = New System.Drawing.Size(75, 17)
        Me.lblTel2.TabIndex = 6
        Me.lblTel2.Text = "Telephone2"
        '
        'lblFax
        '
        Me.lblFax.Appearance.Options.UseTextOptions = True
        Me.lblFax.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblFax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblFax.Location = New System.Drawing.Point(12, 194)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(75, 17)
        Me.lblFax.TabIndex = 7
        Me.lblFax.Text = "Fax"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(12, 220)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(75, 17)
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "Category"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(12, 246)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(75, 17)
        Me.LabelControl2.TabIndex = 9
        Me.LabelControl2.Text = "Sub Category"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(104, 9)
        Me.txtName.Name = "txtName"
        Me.txtName.Properties.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(160, 20)
        Me.txtName.TabIndex = 11
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(104, 35)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Properties.ReadOnly = True
        Me.txtCompanyName.Size = New System.Drawing.Size(160, 20)
        Me.txtCompanyName.TabIndex = 12
        '
        'txtJobTitle
        '
        Me.txtJobTitle.Location = New System.Drawing.Point(104, 61)
        Me.txtJobTitle.Name = "txtJobTitle"
        Me.txtJobTitle.Properties.ReadOnly = True
        Me.txtJobTitle.Size = New System.Drawing.Size(160, 20)
        Me.txtJobTitle.TabIndex = 13
        '
        'txtTelephone1
        '
        Me.txtTelephone1.Location = New System.Drawing.Point(104, 139)
        Me.txtTelephone1.Name = "txtTelephone1"
        Me.txtTelephone1.Properties.ReadOnly = True
        Me.txtTelephone1.Size = New System.Drawing.Size(160, 20)
        Me.txtTelephone1.TabIndex = 16
        '
        'txtTelephone2
        '
        Me.txtTelephone2.Location = New System.Drawing.Point(104, 165)
        Me.txtTelephone2.Name = "txtTelephone2"
        Me.txtTelephone2.Properties.ReadOnly = True
        Me.txtTelephone2.Size = New System.Drawing.Size(160, 20)
        Me.txtTelephone2.TabIndex = 17
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(104, 191)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Properties.ReadOnly = True
        Me.txtFax.Size = New System.Drawing.Size(160, 20)
        Me.txtFax.TabIndex = 18
        '
        'txtCategory
        '
        Me.txtCategory.Location = New System.Drawing.Point(104, 217)
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.Properties.ReadOnly = True
        Me.txtCategory.Size = New System.Drawing.Size(160, 20)
        Me.txtCategory.TabIndex = 19
        '
        'txtSubCategory
        '
        Me.txtSubCategory.Location = New System.Drawing.Point(104, 243)
        Me.txtSubCategory.Name = "txtSubCategory"
        Me.txtSubCategory.Properties.ReadOnly = True
        Me.txtSubCategory.Size = New System.Drawing.Size(160, 20)
        Me.txtSubCategory.TabIndex = 20
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(12, 269)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Properties.ReadOnly = True
        Me.txtNotes.Size = New System.Drawing.Size(252, 52)
        Me.txtNotes.TabIndex = 21
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(205, 327)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(59, 23)
        Me.btnClose.TabIndex = 22
        Me.btnClose.Text = "Close"
        '
        'txtWebsite
        '
        Me.txtWebsite.AutoSize = True
        Me.txtWebsite.Location = New System.Drawing.Point(101, 117)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(39, 13)
        Me.txtWebsite.TabIndex = 23
        Me.txtWebsite.TabStop = True
        Me.txtWebsite.Text = "http://"
        '
        'txtEmail
        '
        Me.txtEmail.AutoSize = True
        Me.txtEmail.Location = New System.Drawing.Point(101, 92)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(47, 13)
        Me.txtEmail.TabIndex = 24
        Me.txtEmail.TabStop = True
        Me.txtEmail.Text = "mailto://"
        '
        'frmPopupContact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.None
        Me.BackgroundImageStore = My.Resources.Resources.navUserAccount32
        Me.ClientSize = New System.Drawing.Size(276, 356)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.txtWebsite)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.txtSubCategory)
        Me.Controls.Add(Me.txtCategory)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.txtTelephone2)
        Me.Controls.Add(Me.txtTelephone1)
        Me.Controls.Add(Me.txtJobTitle)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.lblFax)
        Me.Controls.Add(Me.lblTel2)
        Me.Controls.Add(Me.lblTel1)
        Me.Controls.Add(Me.lblWebsite)
        Me.Controls.Add(Me.lblEmailAddress)
        Me.Controls.Add(Me.lblJobTitle)
        Me.Controls.Add(Me.lblCompanyName)
        Me.Controls.Add(Me.lblName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopupContact"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Contact: "
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompanyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJobTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelephone1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelephone2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompanyName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblJobTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmailAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblWebsite As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCompanyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtJobTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTelephone1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTelephone2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCategory As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSubCategory As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents txtEmail As System.Windows.Forms.LinkLabel
End Class
