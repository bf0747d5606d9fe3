<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddCopyRenameReport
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
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.pnlTopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.txtTopPanelReportName = New DevExpress.XtraEditors.TextEdit()
        Me.lblTopPanelLabel = New DevExpress.XtraEditors.LabelControl()
        Me.pnlBottomPanel = New DevExpress.XtraEditors.PanelControl()
        Me.txtBottomPanelReportName = New DevExpress.XtraEditors.TextEdit()
        Me.lblBottomPanelLabel = New DevExpress.XtraEditors.LabelControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.pnlTopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopPanel.SuspendLayout()
        CType(Me.txtTopPanelReportName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBottomPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottomPanel.SuspendLayout()
        CType(Me.txtBottomPanelReportName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Appearance.Options.UseFont = True
        Me.lblTitle.Location = New System.Drawing.Point(179, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(106, 13)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Create New Report"
        '
        'pnlTopPanel
        '
        Me.pnlTopPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopPanel.Appearance.Options.UseBackColor = True
        Me.pnlTopPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTopPanel.Controls.Add(Me.txtTopPanelReportName)
        Me.pnlTopPanel.Controls.Add(Me.lblTopPanelLabel)
        Me.pnlTopPanel.Location = New System.Drawing.Point(202, 31)
        Me.pnlTopPanel.Name = "pnlTopPanel"
        Me.pnlTopPanel.Size = New System.Drawing.Size(335, 59)
        Me.pnlTopPanel.TabIndex = 1
        '
        'txtTopPanelReportName
        '
        Me.txtTopPanelReportName.Location = New System.Drawing.Point(7, 36)
        Me.txtTopPanelReportName.Name = "txtTopPanelReportName"
        Me.txtTopPanelReportName.Size = New System.Drawing.Size(325, 20)
        Me.txtTopPanelReportName.TabIndex = 1
        '
        'lblTopPanelLabel
        '
        Me.lblTopPanelLabel.Location = New System.Drawing.Point(6, 10)
        Me.lblTopPanelLabel.Name = "lblTopPanelLabel"
        Me.lblTopPanelLabel.Size = New System.Drawing.Size(116, 13)
        Me.lblTopPanelLabel.TabIndex = 0
        Me.lblTopPanelLabel.Text = "Enter New Report Name"
        '
        'pnlBottomPanel
        '
        Me.pnlBottomPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlBottomPanel.Appearance.Options.UseBackColor = True
        Me.pnlBottomPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBottomPanel.Controls.Add(Me.txtBottomPanelReportName)
        Me.pnlBottomPanel.Controls.Add(Me.lblBottomPanelLabel)
        Me.pnlBottomPanel.Location = New System.Drawing.Point(202, 96)
        Me.pnlBottomPanel.Name = "pnlBottomPanel"
        Me.pnlBottomPanel.Size = New System.Drawing.Size(335, 62)
        Me.pnlBottomPanel.TabIndex = 2
        '
        'txtBottomPanelReportName
        '
        Me.txtBottomPanelReportName.Location = New System.Drawing.Point(7, 36)
        Me.txtBottomPanelReportName.Name = "txtBottomPanelReportName"
        Me.txtBottomPanelReportName.Size = New System.Drawing.Size(325, 20)
        Me.txtBottomPanelReportName.TabIndex = 1
        '
        'lblBottomPanelLabel
        '
        Me.lblBottomPanelLabel.Location = New System.Drawing.Point(6, 10)
        Me.lblBottomPanelLabel.Name = "lblBottomPanelLabel"
        Me.lblBottomPanelLabel.Size = New System.Drawing.Size(116, 13)
        Me.lblBottomPanelLabel.TabIndex = 0
        Me.lblBottomPanelLabel.Text = "Enter New Report Name"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(473, 172)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(64, 25)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(403, 172)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 25)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        '
        'frmAddCopyRenameReport
        '
        Me.AcceptButton = Me.btnOK
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Tile
        Me.BackgroundImageStore = Global.PelveNex.My.Resources.Resources.DialogBox
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(549, 209)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.pnlBottomPanel)
        Me.Controls.Add(Me.pnlTopPanel)
        Me.Controls.Add(Me.lblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddCopyRenameReport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmAddCopyRenameReport"
        CType(Me.pnlTopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopPanel.ResumeLayout(False)
        Me.pnlTopPanel.PerformLayout()
        CType(Me.txtTopPanelReportName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBottomPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottomPanel.ResumeLayout(False)
        Me.pnlBottomPanel.PerformLayout()
        CType(Me.txtBottomPanelReportName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlTopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTopPanelLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTopPanelReportName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnlBottomPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBottomPanelReportName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBottomPanelLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
