<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WaitForm1
    Inherits DevExpress.XtraWaitForm.WaitForm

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
        Me.lblCaption = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.pbMarquee = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'lblCaption
        '
        Me.lblCaption.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblCaption.Location = New System.Drawing.Point(16, 14)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(75, 16)
        Me.lblCaption.TabIndex = 0
        Me.lblCaption.Text = "Please Wait"
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(16, 36)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(56, 13)
        Me.lblDescription.TabIndex = 1
        Me.lblDescription.Text = "Loading ..."
        '
        'pbMarquee
        '
        Me.pbMarquee.Location = New System.Drawing.Point(16, 58)
        Me.pbMarquee.MarqueeAnimationSpeed = 30
        Me.pbMarquee.Name = "pbMarquee"
        Me.pbMarquee.Size = New System.Drawing.Size(214, 12)
        Me.pbMarquee.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pbMarquee.TabIndex = 2
        '
        'WaitForm1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(246, 84)
        Me.Controls.Add(Me.pbMarquee)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblCaption)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "WaitForm1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Please Wait"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbMarquee As System.Windows.Forms.ProgressBar
End Class
