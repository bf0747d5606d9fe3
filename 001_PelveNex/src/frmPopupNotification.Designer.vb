<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopupNotification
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopupNotification))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ckRead = New DevExpress.XtraEditors.CheckEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.txtSubject = New DevExpress.XtraEditors.LabelControl()
        Me.txtMessage = New DevExpress.XtraEditors.MemoEdit()
        Me.pnlLink = New DevExpress.XtraEditors.PanelControl()
        Me.link1 = New System.Windows.Forms.LinkLabel()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ckRead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMessage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLink.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.ckRead)
        Me.PanelControl1.Controls.Add(Me.btnClose)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 287)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.PanelControl1.Size = New System.Drawing.Size(484, 29)
        Me.PanelControl1.TabIndex = 0
        '
        'ckRead
        '
        Me.ckRead.Dock = System.Windows.Forms.DockStyle.Right
        Me.ckRead.Location = New System.Drawing.Point(204, 0)
        Me.ckRead.Name = "ckRead"
        Me.ckRead.Properties.AutoHeight = False
        Me.ckRead.Properties.Caption = "Click to confirm you have read this"
        Me.ckRead.Size = New System.Drawing.Size(198, 24)
        Me.ckRead.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Enabled = False
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(402, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(77, 24)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'txtSubject
        '
        Me.txtSubject.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.txtSubject.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.txtSubject.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtSubject.Location = New System.Drawing.Point(0, 0)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Padding = New System.Windows.Forms.Padding(5)
        Me.txtSubject.Size = New System.Drawing.Size(116, 28)
        Me.txtSubject.TabIndex = 1
        Me.txtSubject.Text = "LabelControl1"
        '
        'txtMessage
        '
        Me.txtMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMessage.Location = New System.Drawing.Point(0, 28)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtMessage.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtMessage.Properties.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(484, 238)
        Me.txtMessage.TabIndex = 2
        Me.txtMessage.UseOptimizedRendering = True
        '
        'pnlLink
        '
        Me.pnlLink.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlLink.Controls.Add(Me.link1)
        Me.pnlLink.Controls.Add(Me.LabelControl4)
        Me.pnlLink.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlLink.Location = New System.Drawing.Point(0, 266)
        Me.pnlLink.Name = "pnlLink"
        Me.pnlLink.Size = New System.Drawing.Size(484, 21)
        Me.pnlLink.TabIndex = 24
        Me.pnlLink.Visible = False
        '
        'link1
        '
        Me.link1.BackColor = System.Drawing.Color.Transparent
        Me.link1.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.link1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.link1.ForeColor = System.Drawing.Color.White
        Me.link1.LinkColor = System.Drawing.SystemColors.HotTrack
        Me.link1.Location = New System.Drawing.Point(77, 0)
        Me.link1.Name = "link1"
        Me.link1.Padding = New System.Windows.Forms.Padding(3)
        Me.link1.Size = New System.Drawing.Size(407, 21)
        Me.link1.TabIndex = 22
        Me.link1.TabStop = True
        Me.link1.Text = "Link1"
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelControl4.Size = New System.Drawing.Size(77, 21)
        Me.LabelControl4.TabIndex = 23
        Me.LabelControl4.Text = "Click for details"
        '
        'frmPopupNotification
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 316)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.pnlLink)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(500, 350)
        Me.Name = "frmPopupNotification"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Message from Cylavio Admin"
        Me.TopMost = True
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ckRead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMessage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLink.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ckRead As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSubject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMessage As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents pnlLink As DevExpress.XtraEditors.PanelControl
    Friend WithEvents link1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl

End Class
