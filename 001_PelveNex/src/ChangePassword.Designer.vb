<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePassword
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
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnChange = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPW1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPW2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtPW1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPW2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(304, 191)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(77, 27)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        '
        'btnChange
        '
        Me.btnChange.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnChange.Enabled = False
        Me.btnChange.Location = New System.Drawing.Point(400, 191)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(77, 27)
        Me.btnChange.TabIndex = 1
        Me.btnChange.Text = "Change"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(256, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(129, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Enter new password below"
        '
        'txtPW1
        '
        Me.txtPW1.Location = New System.Drawing.Point(289, 49)
        Me.txtPW1.Name = "txtPW1"
        Me.txtPW1.Properties.MaxLength = 15
        Me.txtPW1.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPW1.Size = New System.Drawing.Size(176, 20)
        Me.txtPW1.TabIndex = 3
        '
        'txtPW2
        '
        Me.txtPW2.Location = New System.Drawing.Point(289, 126)
        Me.txtPW2.Name = "txtPW2"
        Me.txtPW2.Properties.MaxLength = 15
        Me.txtPW2.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPW2.Size = New System.Drawing.Size(176, 20)
        Me.txtPW2.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(256, 107)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(146, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Re-enter new password below"
        '
        'ChangePassword
        '
        Me.AcceptButton = Me.btnChange
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Tile
        Me.BackgroundImageStore = My.Resources.Resources.DialogBox
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(489, 230)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtPW2)
        Me.Controls.Add(Me.txtPW1)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChangePassword"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Reset Password"
        CType(Me.txtPW1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPW2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnChange As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPW1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPW2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
