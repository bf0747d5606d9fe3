<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopupHelp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopupHelp))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.ckOnTop = New DevExpress.XtraEditors.CheckEdit()
        Me.ckHidePopup = New DevExpress.XtraEditors.CheckEdit()
        Me.webGetStarted = New System.Windows.Forms.WebBrowser()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ckOnTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckHidePopup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnClose)
        Me.PanelControl1.Controls.Add(Me.ckOnTop)
        Me.PanelControl1.Controls.Add(Me.ckHidePopup)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 603)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelControl1.Size = New System.Drawing.Size(830, 30)
        Me.PanelControl1.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Image = My.Resources.Resources.navCancel16
        Me.btnClose.Location = New System.Drawing.Point(756, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(69, 20)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        '
        'ckOnTop
        '
        Me.ckOnTop.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "GettingStartedOnTop", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckOnTop.Dock = System.Windows.Forms.DockStyle.Left
        Me.ckOnTop.EditValue = True
        Me.ckOnTop.Location = New System.Drawing.Point(208, 5)
        Me.ckOnTop.Name = "ckOnTop"
        Me.ckOnTop.Properties.Caption = "Keep this screen on top of all others?"
        Me.ckOnTop.Size = New System.Drawing.Size(203, 19)
        Me.ckOnTop.TabIndex = 1
        '
        'ckHidePopup
        '
        Me.ckHidePopup.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "ShowStartupNewsletter", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckHidePopup.Dock = System.Windows.Forms.DockStyle.Left
        Me.ckHidePopup.EditValue = True
        Me.ckHidePopup.Location = New System.Drawing.Point(5, 5)
        Me.ckHidePopup.Name = "ckHidePopup"
        Me.ckHidePopup.Properties.Caption = "Show this help screen in future?"
        Me.ckHidePopup.Size = New System.Drawing.Size(203, 19)
        Me.ckHidePopup.TabIndex = 0
        '
        'webGetStarted
        '
        Me.webGetStarted.AllowWebBrowserDrop = False
        Me.webGetStarted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webGetStarted.IsWebBrowserContextMenuEnabled = False
        Me.webGetStarted.Location = New System.Drawing.Point(0, 0)
        Me.webGetStarted.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webGetStarted.Name = "webGetStarted"
        Me.webGetStarted.ScriptErrorsSuppressed = True
        Me.webGetStarted.Size = New System.Drawing.Size(830, 603)
        Me.webGetStarted.TabIndex = 1
        '
        'frmPopupHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(830, 633)
        Me.Controls.Add(Me.webGetStarted)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopupHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Getting Started"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ckOnTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckHidePopup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ckHidePopup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents webGetStarted As System.Windows.Forms.WebBrowser
    Friend WithEvents ckOnTop As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
End Class
