Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCRSMCRequestBooking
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
        Me.lblMaintext = New DevExpress.XtraEditors.LabelControl()
        Me.webTerms = New System.Windows.Forms.WebBrowser()
        Me.ckAgree = New System.Windows.Forms.CheckBox()
        Me.btnConfirm = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblMaintext
        '
        Me.lblMaintext.Appearance.Options.UseTextOptions = True
        Me.lblMaintext.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblMaintext.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblMaintext.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMaintext.Location = New System.Drawing.Point(226, 22)
        Me.lblMaintext.Name = "lblMaintext"
        Me.lblMaintext.Size = New System.Drawing.Size(476, 168)
        Me.lblMaintext.TabIndex = 0
        Me.lblMaintext.Text = "LabelControl1"
        '
        'webTerms
        '
        Me.webTerms.Location = New System.Drawing.Point(226, 196)
        Me.webTerms.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webTerms.Name = "webTerms"
        Me.webTerms.Size = New System.Drawing.Size(476, 165)
        Me.webTerms.TabIndex = 1
        '
        'ckAgree
        '
        Me.ckAgree.AutoSize = True
        Me.ckAgree.BackColor = System.Drawing.Color.Transparent
        Me.ckAgree.Location = New System.Drawing.Point(226, 381)
        Me.ckAgree.Name = "ckAgree"
        Me.ckAgree.Size = New System.Drawing.Size(265, 17)
        Me.ckAgree.TabIndex = 2
        Me.ckAgree.Text = "I agree to the terms and conditions set out above"
        Me.ckAgree.UseVisualStyleBackColor = False
        '
        'btnConfirm
        '
        Me.btnConfirm.Enabled = False
        Me.btnConfirm.Image = My.Resources.Resources.navCRS16
        Me.btnConfirm.Location = New System.Drawing.Point(627, 373)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(75, 31)
        Me.btnConfirm.TabIndex = 3
        Me.btnConfirm.Text = "Confirm"
        '
        'btnCancel
        '
        Me.btnCancel.Image = My.Resources.Resources.navCancel16
        Me.btnCancel.Location = New System.Drawing.Point(546, 373)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 31)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        '
        'frmCRSMCRequestBooking
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Tile
        Me.BackgroundImageStore = My.Resources.Resources.installer_screen_not_transp
        Me.ClientSize = New System.Drawing.Size(712, 414)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.ckAgree)
        Me.Controls.Add(Me.webTerms)
        Me.Controls.Add(Me.lblMaintext)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmCRSMCRequestBooking"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Request CRS Booking"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMaintext As DevExpress.XtraEditors.LabelControl
    Friend WithEvents webTerms As System.Windows.Forms.WebBrowser
    Friend WithEvents ckAgree As System.Windows.Forms.CheckBox
    Friend WithEvents btnConfirm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
