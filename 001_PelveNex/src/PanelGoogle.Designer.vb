<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelGoogle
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnForward = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBack = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlPleaseWait = New DevExpress.XtraEditors.PanelControl()
        Me.lblPleaseWait = New DevExpress.XtraEditors.LabelControl()
        Me.pb1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.webGoogle = New System.Windows.Forms.WebBrowser()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.pnlPleaseWait, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPleaseWait.SuspendLayout()
        CType(Me.pb1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnPrint)
        Me.PanelControl1.Controls.Add(Me.btnForward)
        Me.PanelControl1.Controls.Add(Me.btnBack)
        Me.PanelControl1.Controls.Add(Me.pnlPleaseWait)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(958, 30)
        Me.PanelControl1.TabIndex = 0
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPrint.Location = New System.Drawing.Point(112, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(56, 30)
        Me.btnPrint.TabIndex = 8
        Me.btnPrint.Text = "Print"
        '
        'btnForward
        '
        Me.btnForward.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnForward.Location = New System.Drawing.Point(56, 0)
        Me.btnForward.Name = "btnForward"
        Me.btnForward.Size = New System.Drawing.Size(56, 30)
        Me.btnForward.TabIndex = 6
        Me.btnForward.Text = "Forward"
        '
        'btnBack
        '
        Me.btnBack.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBack.Location = New System.Drawing.Point(0, 0)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(56, 30)
        Me.btnBack.TabIndex = 5
        Me.btnBack.Text = "Back"
        '
        'pnlPleaseWait
        '
        Me.pnlPleaseWait.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlPleaseWait.Controls.Add(Me.lblPleaseWait)
        Me.pnlPleaseWait.Controls.Add(Me.pb1)
        Me.pnlPleaseWait.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPleaseWait.Location = New System.Drawing.Point(517, 0)
        Me.pnlPleaseWait.Name = "pnlPleaseWait"
        Me.pnlPleaseWait.Size = New System.Drawing.Size(441, 30)
        Me.pnlPleaseWait.TabIndex = 4
        '
        'lblPleaseWait
        '
        Me.lblPleaseWait.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPleaseWait.Appearance.Options.UseFont = True
        Me.lblPleaseWait.Location = New System.Drawing.Point(6, 9)
        Me.lblPleaseWait.Name = "lblPleaseWait"
        Me.lblPleaseWait.Size = New System.Drawing.Size(66, 13)
        Me.lblPleaseWait.TabIndex = 3
        Me.lblPleaseWait.Text = "Please Wait"
        '
        'pb1
        '
        Me.pb1.Location = New System.Drawing.Point(82, 5)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(348, 22)
        Me.pb1.TabIndex = 3
        '
        'webGoogle
        '
        Me.webGoogle.Location = New System.Drawing.Point(21, 52)
        Me.webGoogle.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webGoogle.Name = "webGoogle"
        Me.webGoogle.ScriptErrorsSuppressed = True
        Me.webGoogle.Size = New System.Drawing.Size(347, 262)
        Me.webGoogle.TabIndex = 1
        Me.webGoogle.Visible = False
        '
        'PanelGoogle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.webGoogle)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "PanelGoogle"
        Me.Size = New System.Drawing.Size(958, 593)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.pnlPleaseWait, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPleaseWait.ResumeLayout(False)
        Me.pnlPleaseWait.PerformLayout()
        CType(Me.pb1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents webGoogle As System.Windows.Forms.WebBrowser
    Friend WithEvents pb1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents pnlPleaseWait As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPleaseWait As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnForward As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBack As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton

End Class
