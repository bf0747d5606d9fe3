<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopupThumbnails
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopupThumbnails))
        Me.ImageListThumbs = New DevExpress.Utils.ImageCollection(Me.components)
        Me.btnAddImage = New DevExpress.XtraEditors.SimpleButton()
        Me.gridImages = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BSImages = New System.Windows.Forms.BindingSource(Me.components)
        Me.pnlAdvanced = New DevExpress.XtraEditors.PanelControl()
        Me.txtPopupImageWidth = New DevExpress.XtraEditors.TextEdit()
        Me.lblPopupImageWidth = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmbedImageHeight = New DevExpress.XtraEditors.TextEdit()
        Me.lblImageHeight = New DevExpress.XtraEditors.LabelControl()
        Me.ckIncludeLargePopup = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.ImageListThumbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlAdvanced, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAdvanced.SuspendLayout()
        CType(Me.txtPopupImageWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmbedImageHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckIncludeLargePopup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageListThumbs
        '
        Me.ImageListThumbs.ImageSize = New System.Drawing.Size(64, 64)
        Me.ImageListThumbs.ImageStream = CType(resources.GetObject("ImageListThumbs.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'btnAddImage
        '
        Me.btnAddImage.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnAddImage.Location = New System.Drawing.Point(0, 462)
        Me.btnAddImage.Name = "btnAddImage"
        Me.btnAddImage.Size = New System.Drawing.Size(290, 22)
        Me.btnAddImage.TabIndex = 1
        Me.btnAddImage.Text = "Insert Image"
        '
        'gridImages
        '
        Me.gridImages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridImages.Location = New System.Drawing.Point(0, 0)
        Me.gridImages.LookAndFeel.SkinName = "Money Twins"
        Me.gridImages.MainView = Me.GridView1
        Me.gridImages.Name = "gridImages"
        Me.gridImages.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit1})
        Me.gridImages.Size = New System.Drawing.Size(290, 404)
        Me.gridImages.TabIndex = 3
        Me.gridImages.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5})
        Me.GridView1.GridControl = Me.gridImages
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupFormat = ""
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.Click
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn5, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Description"
        Me.GridColumn1.FieldName = "Description"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 194
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "SortOrder"
        Me.GridColumn2.FieldName = "SortOrder"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Image"
        Me.GridColumn3.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.GridColumn3.FieldName = "Image"
        Me.GridColumn3.MaxWidth = 120
        Me.GridColumn3.MinWidth = 120
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.FixedWidth = True
        Me.GridColumn3.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 120
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Filename"
        Me.GridColumn4.FieldName = "Filename"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "UserID"
        Me.GridColumn5.FieldName = "UserID"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        '
        'pnlAdvanced
        '
        Me.pnlAdvanced.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlAdvanced.Controls.Add(Me.txtPopupImageWidth)
        Me.pnlAdvanced.Controls.Add(Me.lblPopupImageWidth)
        Me.pnlAdvanced.Controls.Add(Me.txtEmbedImageHeight)
        Me.pnlAdvanced.Controls.Add(Me.lblImageHeight)
        Me.pnlAdvanced.Controls.Add(Me.ckIncludeLargePopup)
        Me.pnlAdvanced.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlAdvanced.Location = New System.Drawing.Point(0, 404)
        Me.pnlAdvanced.Name = "pnlAdvanced"
        Me.pnlAdvanced.Size = New System.Drawing.Size(290, 58)
        Me.pnlAdvanced.TabIndex = 4
        '
        'txtPopupImageWidth
        '
        Me.txtPopupImageWidth.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "PopupImageWidth", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPopupImageWidth.EditValue = 500
        Me.txtPopupImageWidth.Enabled = False
        Me.txtPopupImageWidth.Location = New System.Drawing.Point(157, 54)
        Me.txtPopupImageWidth.Name = "txtPopupImageWidth"
        Me.txtPopupImageWidth.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPopupImageWidth.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPopupImageWidth.Size = New System.Drawing.Size(58, 20)
        Me.txtPopupImageWidth.TabIndex = 4
        Me.txtPopupImageWidth.Visible = False
        '
        'lblPopupImageWidth
        '
        Me.lblPopupImageWidth.AllowHtmlString = True
        Me.lblPopupImageWidth.Enabled = False
        Me.lblPopupImageWidth.Location = New System.Drawing.Point(5, 56)
        Me.lblPopupImageWidth.Name = "lblPopupImageWidth"
        Me.lblPopupImageWidth.Size = New System.Drawing.Size(134, 14)
        Me.lblPopupImageWidth.TabIndex = 3
        Me.lblPopupImageWidth.Text = "Large Image <b>Width</b> (pixels)"
        Me.lblPopupImageWidth.Visible = False
        '
        'txtEmbedImageHeight
        '
        Me.txtEmbedImageHeight.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "EmbedImageHeight", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtEmbedImageHeight.EditValue = 300
        Me.txtEmbedImageHeight.Location = New System.Drawing.Point(157, 6)
        Me.txtEmbedImageHeight.Name = "txtEmbedImageHeight"
        Me.txtEmbedImageHeight.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEmbedImageHeight.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtEmbedImageHeight.Size = New System.Drawing.Size(58, 20)
        Me.txtEmbedImageHeight.TabIndex = 2
        '
        'lblImageHeight
        '
        Me.lblImageHeight.AllowHtmlString = True
        Me.lblImageHeight.Location = New System.Drawing.Point(5, 8)
        Me.lblImageHeight.Name = "lblImageHeight"
        Me.lblImageHeight.Size = New System.Drawing.Size(108, 14)
        Me.lblImageHeight.TabIndex = 1
        Me.lblImageHeight.Text = "Image <b>Height</b> (pixels)"
        '
        'ckIncludeLargePopup
        '
        Me.ckIncludeLargePopup.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "AllowImagePopup", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckIncludeLargePopup.Location = New System.Drawing.Point(3, 30)
        Me.ckIncludeLargePopup.Name = "ckIncludeLargePopup"
        Me.ckIncludeLargePopup.Properties.Caption = "View popup image gallery on click?"
        Me.ckIncludeLargePopup.Size = New System.Drawing.Size(211, 19)
        Me.ckIncludeLargePopup.TabIndex = 0
        '
        'frmPopupThumbnails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(290, 484)
        Me.Controls.Add(Me.gridImages)
        Me.Controls.Add(Me.pnlAdvanced)
        Me.Controls.Add(Me.btnAddImage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmPopupThumbnails"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Web Image Library"
        Me.TopMost = True
        CType(Me.ImageListThumbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlAdvanced, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAdvanced.ResumeLayout(False)
        Me.pnlAdvanced.PerformLayout()
        CType(Me.txtPopupImageWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmbedImageHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckIncludeLargePopup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageListThumbs As DevExpress.Utils.ImageCollection
    Friend WithEvents btnAddImage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gridImages As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BSImages As System.Windows.Forms.BindingSource
    Friend WithEvents pnlAdvanced As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtEmbedImageHeight As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblImageHeight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckIncludeLargePopup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtPopupImageWidth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPopupImageWidth As DevExpress.XtraEditors.LabelControl
End Class
