<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class repRalletraAgentOweRalletra
    Inherits PelveNex.StandardReport

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.GridExport = New DevExpress.XtraGrid.GridControl()
        Me.GridViewExport = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.GridExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewExport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExport
        '
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExport.Location = New System.Drawing.Point(762, 0)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(47, 28)
        Me.btnExport.TabIndex = 16
        Me.btnExport.Text = "Export"
        '
        'GridExport
        '
        Me.GridExport.Location = New System.Drawing.Point(244, 130)
        Me.GridExport.MainView = Me.GridViewExport
        Me.GridExport.Name = "GridExport"
        Me.GridExport.Size = New System.Drawing.Size(317, 161)
        Me.GridExport.TabIndex = 17
        Me.GridExport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewExport})
        '
        'GridViewExport
        '
        Me.GridViewExport.GridControl = Me.GridExport
        Me.GridViewExport.Name = "GridViewExport"
        '
        'repRalletraAgentOweRalletra
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.BackColor2 = System.Drawing.Color.LightBlue
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridExport)
        Me.Controls.Add(Me.btnExport)
        Me.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "repRalletraAgentOweRalletra"
        Me.ReportTitle = "Ralletra - Agent payments due"
        Me.Controls.SetChildIndex(Me.btnExport, 0)
        Me.Controls.SetChildIndex(Me.GridExport, 0)
        CType(Me.GridExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewExport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridExport As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewExport As DevExpress.XtraGrid.Views.Grid.GridView
End Class
