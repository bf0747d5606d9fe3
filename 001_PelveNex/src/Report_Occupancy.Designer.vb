<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Report_Occupancy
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
        Me.ckSelectedPropertyOnly = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.ckSelectedPropertyOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ckSelectedPropertyOnly
        '
        Me.ckSelectedPropertyOnly.Location = New System.Drawing.Point(612, 6)
        Me.ckSelectedPropertyOnly.Name = "ckSelectedPropertyOnly"
        Me.ckSelectedPropertyOnly.Properties.Caption = "Selected Property Only?"
        Me.ckSelectedPropertyOnly.Size = New System.Drawing.Size(150, 19)
        Me.ckSelectedPropertyOnly.TabIndex = 15
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.BackColor2 = System.Drawing.Color.LightBlue
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Appearance.Options.UseBackColor = True
        '
        'Report_Occupancy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ckSelectedPropertyOnly)
        Me.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "Report_Occupancy"
        Me.ReportTitle = "Occupancy Report"
        Me.Size = New System.Drawing.Size(1190, 28)
        Me.Controls.SetChildIndex(Me.ckSelectedPropertyOnly, 0)
        CType(Me.ckSelectedPropertyOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ckSelectedPropertyOnly As DevExpress.XtraEditors.CheckEdit

End Class
