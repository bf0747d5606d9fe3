<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PropertyBullets
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlControls = New DevExpress.XtraEditors.PanelControl()
        Me.txtBullet5 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtBullet4 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBullet3 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtBullet2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtBullet1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTitleText = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlControls
        '
        Me.pnlControls.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlControls.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlControls.Controls.Add(Me.txtBullet5)
        Me.pnlControls.Controls.Add(Me.Label8)
        Me.pnlControls.Controls.Add(Me.txtBullet4)
        Me.pnlControls.Controls.Add(Me.Label7)
        Me.pnlControls.Controls.Add(Me.txtBullet3)
        Me.pnlControls.Controls.Add(Me.Label6)
        Me.pnlControls.Controls.Add(Me.txtBullet2)
        Me.pnlControls.Controls.Add(Me.Label5)
        Me.pnlControls.Controls.Add(Me.txtBullet1)
        Me.pnlControls.Controls.Add(Me.Label4)
        Me.pnlControls.Controls.Add(Me.txtTitleText)
        Me.pnlControls.Controls.Add(Me.Label2)
        Me.pnlControls.Location = New System.Drawing.Point(41, 38)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(360, 243)
        Me.pnlControls.TabIndex = 0
        '
        'txtBullet5
        '
        Me.txtBullet5.Location = New System.Drawing.Point(99, 194)
        Me.txtBullet5.MaxLength = 150
        Me.txtBullet5.Name = "txtBullet5"
        Me.txtBullet5.Size = New System.Drawing.Size(243, 20)
        Me.txtBullet5.TabIndex = 50
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(19, 194)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 56
        Me.Label8.Text = "Bullet 5"
        '
        'txtBullet4
        '
        Me.txtBullet4.Location = New System.Drawing.Point(99, 161)
        Me.txtBullet4.MaxLength = 150
        Me.txtBullet4.Name = "txtBullet4"
        Me.txtBullet4.Size = New System.Drawing.Size(243, 20)
        Me.txtBullet4.TabIndex = 49
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 161)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 13)
        Me.Label7.TabIndex = 55
        Me.Label7.Text = "Bullet 4"
        '
        'txtBullet3
        '
        Me.txtBullet3.Location = New System.Drawing.Point(99, 128)
        Me.txtBullet3.MaxLength = 150
        Me.txtBullet3.Name = "txtBullet3"
        Me.txtBullet3.Size = New System.Drawing.Size(243, 20)
        Me.txtBullet3.TabIndex = 48
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "Bullet 3"
        '
        'txtBullet2
        '
        Me.txtBullet2.Location = New System.Drawing.Point(99, 95)
        Me.txtBullet2.MaxLength = 150
        Me.txtBullet2.Name = "txtBullet2"
        Me.txtBullet2.Size = New System.Drawing.Size(243, 20)
        Me.txtBullet2.TabIndex = 47
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "Bullet 2"
        '
        'txtBullet1
        '
        Me.txtBullet1.Location = New System.Drawing.Point(99, 62)
        Me.txtBullet1.MaxLength = 150
        Me.txtBullet1.Name = "txtBullet1"
        Me.txtBullet1.Size = New System.Drawing.Size(243, 20)
        Me.txtBullet1.TabIndex = 46
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Bullet 1"
        '
        'txtTitleText
        '
        Me.txtTitleText.Location = New System.Drawing.Point(99, 21)
        Me.txtTitleText.MaxLength = 110
        Me.txtTitleText.Name = "txtTitleText"
        Me.txtTitleText.Size = New System.Drawing.Size(243, 20)
        Me.txtTitleText.TabIndex = 45
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "Main Title"
        '
        'PropertyBullets
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlControls)
        Me.Name = "PropertyBullets"
        Me.Size = New System.Drawing.Size(477, 346)
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        Me.pnlControls.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlControls As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBullet5 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtBullet4 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBullet3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtBullet2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBullet1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTitleText As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController

End Class
