<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen1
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
        Me.lblProduct = New DevExpress.XtraEditors.LabelControl()
        Me.lblStarting = New DevExpress.XtraEditors.LabelControl()
        Me.pbMarquee = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'lblProduct
        '
        Me.lblProduct.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblProduct.Location = New System.Drawing.Point(24, 40)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(290, 25)
        Me.lblProduct.TabIndex = 0
        Me.lblProduct.Text = "Cylavio Property Manager"
        '
        'lblStarting
        '
        Me.lblStarting.Location = New System.Drawing.Point(24, 230)
        Me.lblStarting.Name = "lblStarting"
        Me.lblStarting.Size = New System.Drawing.Size(55, 13)
        Me.lblStarting.TabIndex = 1
        Me.lblStarting.Text = "Starting ..."
        '
        'pbMarquee
        '
        Me.pbMarquee.Location = New System.Drawing.Point(24, 252)
        Me.pbMarquee.MarqueeAnimationSpeed = 30
        Me.pbMarquee.Name = "pbMarquee"
        Me.pbMarquee.Size = New System.Drawing.Size(402, 12)
        Me.pbMarquee.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pbMarquee.TabIndex = 2
        '
        'SplashScreen1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 290)
        Me.Controls.Add(Me.pbMarquee)
        Me.Controls.Add(Me.lblStarting)
        Me.Controls.Add(Me.lblProduct)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SplashScreen1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cylavio Property Manager"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblProduct As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStarting As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbMarquee As System.Windows.Forms.ProgressBar
End Class
