<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewUploadedPhotos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmViewUploadedPhotos))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControlImages = New DevExpress.XtraGrid.GridControl()
        Me.GridViewImages = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDateUploaded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateFrom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVisibleToOwner = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colBookingID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteImage = New DevExpress.XtraEditors.SimpleButton()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PB1 = New System.Windows.Forms.PictureBox()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.txtComments = New DevExpress.XtraEditors.MemoEdit()
        Me.BSImages = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridControlImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtComments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSImages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.GridControlImages)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(351, 515)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Images "
        '
        'GridControlImages
        '
        Me.GridControlImages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlImages.Location = New System.Drawing.Point(2, 21)
        Me.GridControlImages.MainView = Me.GridViewImages
        Me.GridControlImages.Name = "GridControlImages"
        Me.GridControlImages.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoExEdit1, Me.RepositoryItemCheckEdit1})
        Me.GridControlImages.Size = New System.Drawing.Size(347, 492)
        Me.GridControlImages.TabIndex = 0
        Me.GridControlImages.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewImages})
        '
        'GridViewImages
        '
        Me.GridViewImages.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDateUploaded, Me.colDateFrom, Me.colName, Me.colVisibleToOwner, Me.colBookingID})
        Me.GridViewImages.GridControl = Me.GridControlImages
        Me.GridViewImages.Name = "GridViewImages"
        Me.GridViewImages.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewImages.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewImages.OptionsView.ShowGroupPanel = False
        '
        'colDateUploaded
        '
        Me.colDateUploaded.Caption = "Uploaded"
        Me.colDateUploaded.FieldName = "DateUploaded"
        Me.colDateUploaded.Name = "colDateUploaded"
        Me.colDateUploaded.OptionsColumn.AllowEdit = False
        Me.colDateUploaded.OptionsColumn.AllowFocus = False
        Me.colDateUploaded.Visible = True
        Me.colDateUploaded.VisibleIndex = 0
        Me.colDateUploaded.Width = 169
        '
        'colDateFrom
        '
        Me.colDateFrom.Caption = "Guest Arrival"
        Me.colDateFrom.FieldName = "DateFrom"
        Me.colDateFrom.Name = "colDateFrom"
        Me.colDateFrom.OptionsColumn.AllowEdit = False
        Me.colDateFrom.OptionsColumn.AllowFocus = False
        '
        'colName
        '
        Me.colName.Caption = "Guest Name"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.OptionsColumn.AllowEdit = False
        Me.colName.OptionsColumn.AllowFocus = False
        '
        'colVisibleToOwner
        '
        Me.colVisibleToOwner.AppearanceCell.Options.UseTextOptions = True
        Me.colVisibleToOwner.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colVisibleToOwner.AppearanceHeader.Options.UseTextOptions = True
        Me.colVisibleToOwner.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colVisibleToOwner.Caption = "Visible to Owner?"
        Me.colVisibleToOwner.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colVisibleToOwner.FieldName = "VisibleToOwner"
        Me.colVisibleToOwner.Name = "colVisibleToOwner"
        Me.colVisibleToOwner.OptionsColumn.FixedWidth = True
        Me.colVisibleToOwner.Visible = True
        Me.colVisibleToOwner.VisibleIndex = 2
        Me.colVisibleToOwner.Width = 105
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'colBookingID
        '
        Me.colBookingID.Caption = "Booking ID"
        Me.colBookingID.FieldName = "BookingID"
        Me.colBookingID.Name = "colBookingID"
        Me.colBookingID.OptionsColumn.AllowEdit = False
        Me.colBookingID.OptionsColumn.AllowFocus = False
        Me.colBookingID.OptionsColumn.FixedWidth = True
        Me.colBookingID.Visible = True
        Me.colBookingID.VisibleIndex = 1
        Me.colBookingID.Width = 70
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.PanelControl1)
        Me.GroupControl2.Controls.Add(Me.btnDeleteImage)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl2.Location = New System.Drawing.Point(0, 515)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1100, 74)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Options"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnClose)
        Me.PanelControl1.Controls.Add(Me.btnPrint)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(917, 21)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(181, 51)
        Me.PanelControl1.TabIndex = 3
        '
        'btnClose
        '
        Me.btnClose.Image = My.Resources.Resources.navClose
        Me.btnClose.Location = New System.Drawing.Point(100, 9)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(70, 32)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        '
        'btnPrint
        '
        Me.btnPrint.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrint.Location = New System.Drawing.Point(14, 9)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(70, 32)
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "Print"
        '
        'btnDeleteImage
        '
        Me.btnDeleteImage.Image = My.Resources.Resources.navCancel16
        Me.btnDeleteImage.Location = New System.Drawing.Point(12, 30)
        Me.btnDeleteImage.Name = "btnDeleteImage"
        Me.btnDeleteImage.Size = New System.Drawing.Size(70, 32)
        Me.btnDeleteImage.TabIndex = 1
        Me.btnDeleteImage.Text = "Delete"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PB1)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl3)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1100, 515)
        Me.SplitContainerControl1.SplitterPosition = 351
        Me.SplitContainerControl1.TabIndex = 1
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'PB1
        '
        Me.PB1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB1.ErrorImage = My.Resources.Resources.btnWelcomeMouseOver32
        Me.PB1.InitialImage = My.Resources.Resources.btnCylavioMouseOver
        Me.PB1.Location = New System.Drawing.Point(0, 0)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(743, 423)
        Me.PB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB1.TabIndex = 0
        Me.PB1.TabStop = False
        Me.PB1.WaitOnLoad = True
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.txtComments)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl3.Location = New System.Drawing.Point(0, 423)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(743, 92)
        Me.GroupControl3.TabIndex = 2
        Me.GroupControl3.Text = "Comments"
        '
        'txtComments
        '
        Me.txtComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComments.Location = New System.Drawing.Point(2, 21)
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(739, 69)
        Me.txtComments.TabIndex = 1
        '
        'frmViewUploadedPhotos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 589)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmViewUploadedPhotos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Uploaded Photos"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GridControlImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.txtComments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents PB1 As System.Windows.Forms.PictureBox
    Friend WithEvents GridControlImages As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewImages As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents colDateUploaded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateFrom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVisibleToOwner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colBookingID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BSImages As System.Windows.Forms.BindingSource
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDeleteImage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtComments As DevExpress.XtraEditors.MemoEdit
End Class
