<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MediaPlayerSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Me.pnlControls = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.grdMediaPlayers = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPropertyLink = New DevExpress.XtraEditors.TextEdit()
        Me.ckStartLBonVideoPage = New DevExpress.XtraEditors.CheckEdit()
        Me.grpContactForm = New DevExpress.XtraEditors.GroupControl()
        Me.ckEnableContactForm = New System.Windows.Forms.CheckBox()
        Me.pnlContactForm = New System.Windows.Forms.Panel()
        Me.ckShowPropertyAddress = New System.Windows.Forms.CheckBox()
        Me.ckShowOwnerTelephone = New System.Windows.Forms.CheckBox()
        Me.ckShowOwnerEmail = New System.Windows.Forms.CheckBox()
        Me.ckShowOwnerName = New System.Windows.Forms.CheckBox()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        CType(Me.grdMediaPlayers.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPropertyLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStartLBonVideoPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpContactForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpContactForm.SuspendLayout()
        Me.pnlContactForm.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlControls
        '
        Me.pnlControls.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlControls.Controls.Add(Me.GroupControl1)
        Me.pnlControls.Controls.Add(Me.grpContactForm)
        Me.pnlControls.Location = New System.Drawing.Point(15, 14)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(574, 287)
        Me.pnlControls.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl3.Location = New System.Drawing.Point(5, 37)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(322, 13)
        Me.LabelControl3.TabIndex = 69
        Me.LabelControl3.Text = "Choose the appearance of the Cylavio Media Player for this property"
        '
        'grdMediaPlayers
        '
        Me.grdMediaPlayers.Location = New System.Drawing.Point(333, 34)
        Me.grdMediaPlayers.Name = "grdMediaPlayers"
        Me.grdMediaPlayers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.grdMediaPlayers.Properties.DisplayMember = "Description"
        Me.grdMediaPlayers.Properties.ValueMember = "ID"
        Me.grdMediaPlayers.Properties.View = Me.GridLookUpEdit1View
        Me.grdMediaPlayers.Size = New System.Drawing.Size(214, 20)
        Me.grdMediaPlayers.TabIndex = 68
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDescription})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceOddRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'colDescription
        '
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(103, 134)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl2.TabIndex = 67
        Me.LabelControl2.Text = "http://"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.Location = New System.Drawing.Point(5, 109)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(495, 13)
        Me.LabelControl1.TabIndex = 66
        Me.LabelControl1.Text = "Enter web address of site to link to from Cylavio Media Player for more information" & _
    " (leave blank for none)"
        '
        'txtPropertyLink
        '
        Me.txtPropertyLink.Location = New System.Drawing.Point(141, 131)
        Me.txtPropertyLink.Name = "txtPropertyLink"
        Me.txtPropertyLink.Properties.MaxLength = 120
        Me.txtPropertyLink.Size = New System.Drawing.Size(406, 20)
        Me.txtPropertyLink.TabIndex = 65
        '
        'ckStartLBonVideoPage
        '
        Me.ckStartLBonVideoPage.EditValue = "default"
        Me.ckStartLBonVideoPage.Location = New System.Drawing.Point(5, 72)
        Me.ckStartLBonVideoPage.Name = "ckStartLBonVideoPage"
        Me.ckStartLBonVideoPage.Properties.Caption = "Open Cylavio Media Player on Video Page?"
        Me.ckStartLBonVideoPage.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckStartLBonVideoPage.Properties.ValueChecked = "videoPlayer"
        Me.ckStartLBonVideoPage.Properties.ValueUnchecked = "default"
        Me.ckStartLBonVideoPage.Size = New System.Drawing.Size(245, 18)
        Me.ckStartLBonVideoPage.TabIndex = 64
        '
        'grpContactForm
        '
        Me.grpContactForm.Controls.Add(Me.ckEnableContactForm)
        Me.grpContactForm.Controls.Add(Me.pnlContactForm)
        Me.grpContactForm.Location = New System.Drawing.Point(3, 182)
        Me.grpContactForm.Name = "grpContactForm"
        Me.grpContactForm.Size = New System.Drawing.Size(567, 92)
        Me.grpContactForm.TabIndex = 55
        Me.grpContactForm.Text = "Contact Form"
        '
        'ckEnableContactForm
        '
        Me.ckEnableContactForm.AutoSize = True
        Me.ckEnableContactForm.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckEnableContactForm.Location = New System.Drawing.Point(5, 34)
        Me.ckEnableContactForm.Name = "ckEnableContactForm"
        Me.ckEnableContactForm.Size = New System.Drawing.Size(116, 17)
        Me.ckEnableContactForm.TabIndex = 52
        Me.ckEnableContactForm.Text = "Show contact form"
        Me.ckEnableContactForm.UseVisualStyleBackColor = True
        '
        'pnlContactForm
        '
        Me.pnlContactForm.Controls.Add(Me.ckShowPropertyAddress)
        Me.pnlContactForm.Controls.Add(Me.ckShowOwnerTelephone)
        Me.pnlContactForm.Controls.Add(Me.ckShowOwnerEmail)
        Me.pnlContactForm.Controls.Add(Me.ckShowOwnerName)
        Me.pnlContactForm.Enabled = False
        Me.pnlContactForm.Location = New System.Drawing.Point(138, 25)
        Me.pnlContactForm.Name = "pnlContactForm"
        Me.pnlContactForm.Size = New System.Drawing.Size(389, 55)
        Me.pnlContactForm.TabIndex = 53
        '
        'ckShowPropertyAddress
        '
        Me.ckShowPropertyAddress.AutoSize = True
        Me.ckShowPropertyAddress.Location = New System.Drawing.Point(195, 26)
        Me.ckShowPropertyAddress.Name = "ckShowPropertyAddress"
        Me.ckShowPropertyAddress.Size = New System.Drawing.Size(139, 17)
        Me.ckShowPropertyAddress.TabIndex = 3
        Me.ckShowPropertyAddress.Text = "Show Property Address"
        Me.ckShowPropertyAddress.UseVisualStyleBackColor = True
        '
        'ckShowOwnerTelephone
        '
        Me.ckShowOwnerTelephone.AutoSize = True
        Me.ckShowOwnerTelephone.Location = New System.Drawing.Point(195, 9)
        Me.ckShowOwnerTelephone.Name = "ckShowOwnerTelephone"
        Me.ckShowOwnerTelephone.Size = New System.Drawing.Size(167, 17)
        Me.ckShowOwnerTelephone.TabIndex = 2
        Me.ckShowOwnerTelephone.Text = "Show your telephone number"
        Me.ckShowOwnerTelephone.UseVisualStyleBackColor = True
        '
        'ckShowOwnerEmail
        '
        Me.ckShowOwnerEmail.AutoSize = True
        Me.ckShowOwnerEmail.Location = New System.Drawing.Point(20, 26)
        Me.ckShowOwnerEmail.Name = "ckShowOwnerEmail"
        Me.ckShowOwnerEmail.Size = New System.Drawing.Size(153, 17)
        Me.ckShowOwnerEmail.TabIndex = 1
        Me.ckShowOwnerEmail.Text = "Show your Email / Website"
        Me.ckShowOwnerEmail.UseVisualStyleBackColor = True
        '
        'ckShowOwnerName
        '
        Me.ckShowOwnerName.AutoSize = True
        Me.ckShowOwnerName.Location = New System.Drawing.Point(20, 9)
        Me.ckShowOwnerName.Name = "ckShowOwnerName"
        Me.ckShowOwnerName.Size = New System.Drawing.Size(106, 17)
        Me.ckShowOwnerName.TabIndex = 0
        Me.ckShowOwnerName.Text = "Show your name"
        Me.ckShowOwnerName.UseVisualStyleBackColor = True
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.grdMediaPlayers)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.ckStartLBonVideoPage)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txtPropertyLink)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(567, 173)
        Me.GroupControl1.TabIndex = 70
        Me.GroupControl1.Text = "General"
        '
        'MediaPlayerSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlControls)
        Me.Name = "MediaPlayerSettings"
        Me.Size = New System.Drawing.Size(629, 354)
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        CType(Me.grdMediaPlayers.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPropertyLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStartLBonVideoPage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpContactForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpContactForm.ResumeLayout(False)
        Me.grpContactForm.PerformLayout()
        Me.pnlContactForm.ResumeLayout(False)
        Me.pnlContactForm.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlControls As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPropertyLink As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ckStartLBonVideoPage As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grdMediaPlayers As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpContactForm As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ckEnableContactForm As System.Windows.Forms.CheckBox
    Friend WithEvents pnlContactForm As System.Windows.Forms.Panel
    Friend WithEvents ckShowPropertyAddress As System.Windows.Forms.CheckBox
    Friend WithEvents ckShowOwnerTelephone As System.Windows.Forms.CheckBox
    Friend WithEvents ckShowOwnerEmail As System.Windows.Forms.CheckBox
    Friend WithEvents ckShowOwnerName As System.Windows.Forms.CheckBox
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl

End Class
