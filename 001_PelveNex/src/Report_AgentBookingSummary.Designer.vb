<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Report_AgentBookingSummary
  Inherits StandardReport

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
    Me.SuspendLayout()
    '
    'Report_AgentBookingSummary
    '
    Me.Appearance.BackColor = Global.System.Drawing.Color.White
    Me.Appearance.BackColor2 = Global.System.Drawing.Color.LightBlue
    Me.Appearance.GradientMode = Global.System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.Appearance.Options.UseBackColor = True
    Me.AutoScaleDimensions = New Global.System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = Global.System.Windows.Forms.AutoScaleMode.Font
    Me.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
    Me.LookAndFeel.UseDefaultLookAndFeel = False
    Me.Name = "Report_AgentBookingSummary"
    Me.ReportTitle = "Agent Booking Summary"
    Me.Size = New Global.System.Drawing.Size(749, 28)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

End Class
