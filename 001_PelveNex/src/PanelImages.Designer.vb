<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelImages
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelImages))
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pnlDragDrop = New System.Windows.Forms.Panel()
        Me.lstFileUpload = New System.Windows.Forms.ListBox()
        Me.tvImages = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.grpImageProcessing = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlButtons = New DevExpress.XtraEditors.PanelControl()
        Me.btnDelImage = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMoveImageDown = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMoveImageUp = New DevExpress.XtraEditors.SimpleButton()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.grpImageProcessing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpImageProcessing.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(304, 54)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "Use the list below to set the sort order of your still images. Select an image to" & _
            " move then click the Up and Down buttons to move it in the list."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDragDrop
        '
        Me.pnlDragDrop.AllowDrop = True
        Me.pnlDragDrop.BackColor = System.Drawing.Color.Transparent
        Me.pnlDragDrop.BackgroundImage = My.Resources.Resources.dragAndDrop
        Me.pnlDragDrop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlDragDrop.Location = New System.Drawing.Point(75, 278)
        Me.pnlDragDrop.Name = "pnlDragDrop"
        Me.pnlDragDrop.Size = New System.Drawing.Size(397, 205)
        Me.pnlDragDrop.TabIndex = 64
        '
        'lstFileUpload
        '
        Me.lstFileUpload.AllowDrop = True
        Me.lstFileUpload.FormattingEnabled = True
        Me.lstFileUpload.Location = New System.Drawing.Point(75, 35)
        Me.lstFileUpload.Name = "lstFileUpload"
        Me.lstFileUpload.Size = New System.Drawing.Size(397, 225)
        Me.lstFileUpload.TabIndex = 56
        Me.lstFileUpload.Visible = False
        '
        'tvImages
        '
        Me.tvImages.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.tvImages.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvImages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvImages.ForeColor = System.Drawing.Color.Black
        Me.tvImages.HideSelection = False
        Me.tvImages.HotTracking = True
        Me.tvImages.ImageIndex = 0
        Me.tvImages.ImageList = Me.ImageList1
        Me.tvImages.LabelEdit = True
        Me.tvImages.Location = New System.Drawing.Point(0, 54)
        Me.tvImages.Name = "tvImages"
        Me.tvImages.SelectedImageIndex = 0
        Me.tvImages.ShowPlusMinus = False
        Me.tvImages.ShowRootLines = False
        Me.tvImages.Size = New System.Drawing.Size(232, 468)
        Me.tvImages.TabIndex = 56
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Angela.png")
        Me.ImageList1.Images.SetKeyName(1, "Dana.png")
        Me.ImageList1.Images.SetKeyName(2, "Erik.png")
        Me.ImageList1.Images.SetKeyName(3, "Nicole.png")
        Me.ImageList1.Images.SetKeyName(4, "Skyler.png")
        Me.ImageList1.Images.SetKeyName(5, "Tom.png")
        '
        'grpImageProcessing
        '
        Me.grpImageProcessing.Appearance.BackColor = System.Drawing.Color.AliceBlue
        Me.grpImageProcessing.Appearance.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Me.grpImageProcessing.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grpImageProcessing.Appearance.Options.UseBackColor = True
        Me.grpImageProcessing.Appearance.Options.UseTextOptions = True
        Me.grpImageProcessing.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpImageProcessing.AppearanceCaption.Options.UseTextOptions = True
        Me.grpImageProcessing.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpImageProcessing.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.grpImageProcessing.Controls.Add(Me.lstFileUpload)
        Me.grpImageProcessing.Controls.Add(Me.pnlDragDrop)
        Me.grpImageProcessing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpImageProcessing.Location = New System.Drawing.Point(0, 0)
        Me.grpImageProcessing.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.grpImageProcessing.Name = "grpImageProcessing"
        Me.grpImageProcessing.Size = New System.Drawing.Size(525, 522)
        Me.grpImageProcessing.TabIndex = 63
        Me.grpImageProcessing.Text = "Drop JPEG images in to area to the right. "
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.tvImages)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.pnlButtons)
        Me.PanelControl1.Controls.Add(Me.Label11)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(525, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(304, 522)
        Me.PanelControl1.TabIndex = 65
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(232, 54)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(13, 468)
        Me.PanelControl2.TabIndex = 65
        '
        'pnlButtons
        '
        Me.pnlButtons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlButtons.Controls.Add(Me.btnDelImage)
        Me.pnlButtons.Controls.Add(Me.btnMoveImageDown)
        Me.pnlButtons.Controls.Add(Me.btnMoveImageUp)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlButtons.Location = New System.Drawing.Point(245, 54)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(59, 468)
        Me.pnlButtons.TabIndex = 64
        '
        'btnDelImage
        '
        Me.btnDelImage.Image = My.Resources.Resources.navDel40px1
        Me.btnDelImage.Location = New System.Drawing.Point(8, 251)
        Me.btnDelImage.Name = "btnDelImage"
        Me.btnDelImage.Size = New System.Drawing.Size(48, 48)
        Me.btnDelImage.TabIndex = 64
        Me.btnDelImage.ToolTip = "Delete the currently selected image"
        '
        'btnMoveImageDown
        '
        Me.btnMoveImageDown.Image = My.Resources.Resources.navDownArrow40px
        Me.btnMoveImageDown.Location = New System.Drawing.Point(8, 109)
        Me.btnMoveImageDown.Name = "btnMoveImageDown"
        Me.btnMoveImageDown.Size = New System.Drawing.Size(48, 48)
        Me.btnMoveImageDown.TabIndex = 63
        Me.btnMoveImageDown.ToolTip = "Move sort order down"
        '
        'btnMoveImageUp
        '
        Me.btnMoveImageUp.Image = My.Resources.Resources.navUpArrow40px
        Me.btnMoveImageUp.Location = New System.Drawing.Point(8, 52)
        Me.btnMoveImageUp.Name = "btnMoveImageUp"
        Me.btnMoveImageUp.Size = New System.Drawing.Size(48, 48)
        Me.btnMoveImageUp.TabIndex = 62
        Me.btnMoveImageUp.ToolTip = "Move sort order up"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'PanelImages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpImageProcessing)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "PanelImages"
        Me.Size = New System.Drawing.Size(829, 522)
        CType(Me.grpImageProcessing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpImageProcessing.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pnlDragDrop As System.Windows.Forms.Panel
    Friend WithEvents lstFileUpload As System.Windows.Forms.ListBox
    Friend WithEvents tvImages As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents grpImageProcessing As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents btnDelImage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMoveImageDown As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMoveImageUp As DevExpress.XtraEditors.SimpleButton
End Class
