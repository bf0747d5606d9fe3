<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelWebThemes
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtTopBannerText2 = New DevExpress.XtraEditors.TextEdit()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtHPWebLinks = New DevExpress.XtraEditors.TextEdit()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtTopBannerText1 = New DevExpress.XtraEditors.TextEdit()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.pnlControls = New DevExpress.XtraEditors.PanelControl()
        Me.cmbFooterBanner = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbPageTheme = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbTopBanner = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.ckOverlayBanner = New DevExpress.XtraEditors.CheckEdit()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlDragDropBanner = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.gleWebsiteLanguage = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.txtTopBannerText2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHPWebLinks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTopBannerText1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        CType(Me.cmbFooterBanner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPageTheme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTopBanner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckOverlayBanner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDragDropBanner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleWebsiteLanguage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label64
        '
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(3, 280)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(140, 59)
        Me.Label64.TabIndex = 119
        Me.Label64.Text = "Drag your custom Footer Banner JPG in to the box. This must be exactly 900 x 40 p" & _
    "ixels"
        '
        'Label62
        '
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(3, 44)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(140, 67)
        Me.Label62.TabIndex = 118
        Me.Label62.Text = "Drag your custom Top Banner JPG in to the box. This must be exactly 900 x 200 pix" & _
    "els"
        '
        'txtTopBannerText2
        '
        Me.txtTopBannerText2.Location = New System.Drawing.Point(482, 146)
        Me.txtTopBannerText2.Name = "txtTopBannerText2"
        Me.txtTopBannerText2.Properties.MaxLength = 50
        Me.txtTopBannerText2.Size = New System.Drawing.Size(228, 20)
        Me.txtTopBannerText2.TabIndex = 106
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(357, 146)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(119, 13)
        Me.Label61.TabIndex = 117
        Me.Label61.Text = "Top Banner Text Line 2"
        '
        'txtHPWebLinks
        '
        Me.txtHPWebLinks.Location = New System.Drawing.Point(145, 234)
        Me.txtHPWebLinks.Name = "txtHPWebLinks"
        Me.txtHPWebLinks.Properties.MaxLength = 150
        Me.txtHPWebLinks.Size = New System.Drawing.Size(565, 20)
        Me.txtHPWebLinks.TabIndex = 109
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(3, 235)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(95, 13)
        Me.Label65.TabIndex = 116
        Me.Label65.Text = "Web links / Footer"
        '
        'txtTopBannerText1
        '
        Me.txtTopBannerText1.Location = New System.Drawing.Point(482, 120)
        Me.txtTopBannerText1.Name = "txtTopBannerText1"
        Me.txtTopBannerText1.Properties.MaxLength = 50
        Me.txtTopBannerText1.Size = New System.Drawing.Size(228, 20)
        Me.txtTopBannerText1.TabIndex = 105
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(357, 120)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(119, 13)
        Me.Label73.TabIndex = 115
        Me.Label73.Text = "Top Banner Text Line 1"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(3, 159)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(68, 13)
        Me.Label72.TabIndex = 114
        Me.Label72.Text = "Page Theme"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(3, 120)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(63, 13)
        Me.Label71.TabIndex = 113
        Me.Label71.Text = "Top Banner"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(3, 194)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(74, 13)
        Me.Label70.TabIndex = 112
        Me.Label70.Text = "Footer Banner"
        '
        'pnlControls
        '
        Me.pnlControls.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlControls.Controls.Add(Me.gleWebsiteLanguage)
        Me.pnlControls.Controls.Add(Me.LabelControl1)
        Me.pnlControls.Controls.Add(Me.cmbFooterBanner)
        Me.pnlControls.Controls.Add(Me.cmbPageTheme)
        Me.pnlControls.Controls.Add(Me.cmbTopBanner)
        Me.pnlControls.Controls.Add(Me.LinkLabel1)
        Me.pnlControls.Controls.Add(Me.ckOverlayBanner)
        Me.pnlControls.Controls.Add(Me.Panel1)
        Me.pnlControls.Controls.Add(Me.pnlDragDropBanner)
        Me.pnlControls.Controls.Add(Me.Label62)
        Me.pnlControls.Controls.Add(Me.Label73)
        Me.pnlControls.Controls.Add(Me.txtTopBannerText1)
        Me.pnlControls.Controls.Add(Me.Label72)
        Me.pnlControls.Controls.Add(Me.Label64)
        Me.pnlControls.Controls.Add(Me.Label65)
        Me.pnlControls.Controls.Add(Me.txtHPWebLinks)
        Me.pnlControls.Controls.Add(Me.txtTopBannerText2)
        Me.pnlControls.Controls.Add(Me.Label71)
        Me.pnlControls.Controls.Add(Me.Label61)
        Me.pnlControls.Controls.Add(Me.Label70)
        Me.pnlControls.Location = New System.Drawing.Point(20, 23)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(723, 353)
        Me.pnlControls.TabIndex = 121
        '
        'cmbFooterBanner
        '
        Me.cmbFooterBanner.Location = New System.Drawing.Point(145, 191)
        Me.cmbFooterBanner.Name = "cmbFooterBanner"
        Me.cmbFooterBanner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFooterBanner.Properties.DisplayMember = "DisplayName"
        Me.cmbFooterBanner.Properties.NullText = "Loading..."
        Me.cmbFooterBanner.Properties.ValueMember = "ID"
        Me.cmbFooterBanner.Properties.View = Me.GridView2
        Me.cmbFooterBanner.Size = New System.Drawing.Size(167, 20)
        Me.cmbFooterBanner.TabIndex = 127
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn3, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'cmbPageTheme
        '
        Me.cmbPageTheme.Location = New System.Drawing.Point(145, 156)
        Me.cmbPageTheme.Name = "cmbPageTheme"
        Me.cmbPageTheme.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPageTheme.Properties.DisplayMember = "DisplayName"
        Me.cmbPageTheme.Properties.NullText = "Loading..."
        Me.cmbPageTheme.Properties.ValueMember = "ID"
        Me.cmbPageTheme.Properties.View = Me.GridView1
        Me.cmbPageTheme.Size = New System.Drawing.Size(167, 20)
        Me.cmbPageTheme.TabIndex = 126
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'cmbTopBanner
        '
        Me.cmbTopBanner.EditValue = "Loading..."
        Me.cmbTopBanner.Location = New System.Drawing.Point(145, 122)
        Me.cmbTopBanner.Name = "cmbTopBanner"
        Me.cmbTopBanner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTopBanner.Properties.DisplayMember = "DisplayName"
        Me.cmbTopBanner.Properties.NullText = "Loading..."
        Me.cmbTopBanner.Properties.ValueMember = "ID"
        Me.cmbTopBanner.Properties.View = Me.GridLookUpEdit1View
        Me.cmbTopBanner.Size = New System.Drawing.Size(167, 20)
        Me.cmbTopBanner.TabIndex = 125
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceOddRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.OptionsView.ShowIndicator = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(357, 208)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(135, 13)
        Me.LinkLabel1.TabIndex = 124
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "More customization options"
        '
        'ckOverlayBanner
        '
        Me.ckOverlayBanner.EditValue = 0
        Me.ckOverlayBanner.Location = New System.Drawing.Point(358, 180)
        Me.ckOverlayBanner.Name = "ckOverlayBanner"
        Me.ckOverlayBanner.Properties.Caption = "Overlay custom banner?"
        Me.ckOverlayBanner.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckOverlayBanner.Properties.ValueChecked = -1
        Me.ckOverlayBanner.Properties.ValueUnchecked = 0
        Me.ckOverlayBanner.Size = New System.Drawing.Size(144, 19)
        Me.ckOverlayBanner.TabIndex = 123
        '
        'Panel1
        '
        Me.Panel1.AllowDrop = True
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel1.Appearance.Image = My.Resources.Resources.footer_bannerDragDrop
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.Appearance.Options.UseImage = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.Panel1.Location = New System.Drawing.Point(145, 280)
        Me.Panel1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.Panel1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(565, 56)
        Me.Panel1.TabIndex = 122
        '
        'pnlDragDropBanner
        '
        Me.pnlDragDropBanner.AllowDrop = True
        Me.pnlDragDropBanner.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.pnlDragDropBanner.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlDragDropBanner.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlDragDropBanner.Appearance.Image = My.Resources.Resources.top_bannerDragDrop
        Me.pnlDragDropBanner.Appearance.Options.UseBackColor = True
        Me.pnlDragDropBanner.Appearance.Options.UseImage = True
        Me.pnlDragDropBanner.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlDragDropBanner.Location = New System.Drawing.Point(145, 44)
        Me.pnlDragDropBanner.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.pnlDragDropBanner.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDragDropBanner.Name = "pnlDragDropBanner"
        Me.pnlDragDropBanner.Size = New System.Drawing.Size(565, 56)
        Me.pnlDragDropBanner.TabIndex = 121
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl1.TabIndex = 128
        Me.LabelControl1.Text = "Website Language"
        '
        'gleWebsiteLanguage
        '
        Me.gleWebsiteLanguage.EditValue = "Loading...."
        Me.gleWebsiteLanguage.Location = New System.Drawing.Point(145, 12)
        Me.gleWebsiteLanguage.Name = "gleWebsiteLanguage"
        Me.gleWebsiteLanguage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleWebsiteLanguage.Properties.DisplayMember = "LanguageName"
        Me.gleWebsiteLanguage.Properties.NullText = "Loading..."
        Me.gleWebsiteLanguage.Properties.PopupFormSize = New System.Drawing.Size(100, 25)
        Me.gleWebsiteLanguage.Properties.ValueMember = "LanguageID"
        Me.gleWebsiteLanguage.Properties.View = Me.GridView3
        Me.gleWebsiteLanguage.Size = New System.Drawing.Size(167, 20)
        Me.gleWebsiteLanguage.TabIndex = 129
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn4, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Language"
        Me.GridColumn4.FieldName = "LanguageName"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "DisplayName"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "DisplayName"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "DisplayName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'PanelWebThemes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlControls)
        Me.Name = "PanelWebThemes"
        Me.Size = New System.Drawing.Size(767, 403)
        CType(Me.txtTopBannerText2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHPWebLinks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTopBannerText1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        Me.pnlControls.PerformLayout()
        CType(Me.cmbFooterBanner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPageTheme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTopBanner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckOverlayBanner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDragDropBanner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleWebsiteLanguage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtTopBannerText2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtHPWebLinks As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtTopBannerText1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents pnlControls As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlDragDropBanner As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ckOverlayBanner As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents cmbTopBanner As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbFooterBanner As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbPageTheme As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gleWebsiteLanguage As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl

End Class
