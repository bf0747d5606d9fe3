<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopupQuote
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopupQuote))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ckKeepOnTop = New DevExpress.XtraEditors.CheckEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.QuotePanel1 = New PelveNex.QuotePanel()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ckKeepOnTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.ckKeepOnTop)
        Me.PanelControl1.Controls.Add(Me.btnClose)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 550)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(835, 25)
        Me.PanelControl1.TabIndex = 1
        '
        'ckKeepOnTop
        '
        Me.ckKeepOnTop.EditValue = True
        Me.ckKeepOnTop.Location = New System.Drawing.Point(12, 3)
        Me.ckKeepOnTop.Name = "ckKeepOnTop"
        Me.ckKeepOnTop.Properties.Caption = "Keep quote window on top?"
        Me.ckKeepOnTop.Size = New System.Drawing.Size(168, 19)
        Me.ckKeepOnTop.TabIndex = 1
        Me.ckKeepOnTop.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(758, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(77, 25)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'QuotePanel1
        '
        Me.QuotePanel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.QuotePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuotePanel1.Location = New System.Drawing.Point(0, 0)
        Me.QuotePanel1.MinimumSize = New System.Drawing.Size(560, 134)
        Me.QuotePanel1.Name = "QuotePanel1"
        Me.QuotePanel1.Size = New System.Drawing.Size(835, 550)
        Me.QuotePanel1.TabIndex = 0
        '
        'frmPopupQuote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(835, 575)
        Me.Controls.Add(Me.QuotePanel1)
        Me.Controls.Add(Me.PanelControl1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "PopupQuoteWindowLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.PopupQuoteWindowLocation
        Me.MinimumSize = New System.Drawing.Size(700, 450)
        Me.Name = "frmPopupQuote"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Quote"
        Me.TopMost = True
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ckKeepOnTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents QuotePanel1 As PelveNex.QuotePanel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ckKeepOnTop As DevExpress.XtraEditors.CheckEdit
End Class
