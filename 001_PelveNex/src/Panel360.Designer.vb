<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Panel360
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.pnlControls = New DevExpress.XtraEditors.PanelControl()
        Me.txt360Tour = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtYouTubeID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        CType(Me.txt360Tour.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYouTubeID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlControls
        '
        Me.pnlControls.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlControls.Controls.Add(Me.LabelControl2)
        Me.pnlControls.Controls.Add(Me.txtYouTubeID)
        Me.pnlControls.Controls.Add(Me.txt360Tour)
        Me.pnlControls.Controls.Add(Me.LabelControl1)
        Me.pnlControls.Location = New System.Drawing.Point(19, 24)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(473, 133)
        Me.pnlControls.TabIndex = 0
        '
        'txt360Tour
        '
        Me.txt360Tour.Location = New System.Drawing.Point(18, 42)
        Me.txt360Tour.Name = "txt360Tour"
        Me.txt360Tour.Properties.MaxLength = 100
        Me.txt360Tour.Size = New System.Drawing.Size(443, 20)
        Me.txt360Tour.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(18, 23)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Path to 360 tour"
        '
        'txtYouTubeID
        '
        Me.txtYouTubeID.Location = New System.Drawing.Point(18, 88)
        Me.txtYouTubeID.Name = "txtYouTubeID"
        Me.txtYouTubeID.Properties.MaxLength = 50
        Me.txtYouTubeID.Size = New System.Drawing.Size(443, 20)
        Me.txtYouTubeID.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(18, 69)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Path to video tour"
        '
        'Panel360
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlControls)
        Me.Name = "Panel360"
        Me.Size = New System.Drawing.Size(592, 182)
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        Me.pnlControls.PerformLayout()
        CType(Me.txt360Tour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYouTubeID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlControls As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txt360Tour As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtYouTubeID As DevExpress.XtraEditors.TextEdit

End Class
