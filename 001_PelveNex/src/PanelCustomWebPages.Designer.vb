<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelCustomWebPages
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
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.HTMLCustomPages = New PelveNex.PanelHTMLEditor()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.link1 = New System.Windows.Forms.LinkLabel()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.BSWebPages = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.text50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.text256 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colMetaDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMetaKeywords = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnDeletePage = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdd = New DevExpress.XtraEditors.DropDownButton()
        Me.popupAddPage = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.pnlSEO = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNewMetaKeywords = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.txtNewMetaDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNewPageTitle = New DevExpress.XtraEditors.TextEdit()
        Me.txtNewPageFileName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancelAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddPage = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSWebPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.text50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.text256, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.popupAddPage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupAddPage.SuspendLayout()
        CType(Me.pnlSEO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSEO.SuspendLayout()
        CType(Me.txtNewMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewMetaDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewPageTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewPageFileName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.HTMLCustomPages)
        Me.LayoutControl1.Controls.Add(Me.PanelControl2)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Location = New System.Drawing.Point(27, 37)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(897, 632)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'HTMLCustomPages
        '
        Me.HTMLCustomPages.Location = New System.Drawing.Point(371, 12)
        Me.HTMLCustomPages.Name = "HTMLCustomPages"
        Me.HTMLCustomPages.Size = New System.Drawing.Size(514, 570)
        Me.HTMLCustomPages.TabIndex = 7
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.link1)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Location = New System.Drawing.Point(366, 586)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(519, 34)
        Me.PanelControl2.TabIndex = 6
        '
        'link1
        '
        Me.link1.AutoSize = True
        Me.link1.Location = New System.Drawing.Point(89, 6)
        Me.link1.Name = "link1"
        Me.link1.Size = New System.Drawing.Size(11, 13)
        Me.link1.TabIndex = 1
        Me.link1.TabStop = True
        Me.link1.Text = "-"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(2, 5)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Link to this page"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.BSWebPages
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.text50, Me.text256, Me.RepositoryItemMemoExEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(350, 570)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'BSWebPages
        '
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.colMetaDescription, Me.colMetaKeywords, Me.GridColumn3})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Page Name"
        Me.GridColumn1.ColumnEdit = Me.text50
        Me.GridColumn1.FieldName = "PageName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 110
        '
        'text50
        '
        Me.text50.AutoHeight = False
        Me.text50.Mask.EditMask = "[a-zA-Z0-9-]+"
        Me.text50.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.text50.Mask.ShowPlaceHolders = False
        Me.text50.MaxLength = 50
        Me.text50.Name = "text50"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "PageTitle"
        Me.GridColumn2.ColumnEdit = Me.text256
        Me.GridColumn2.FieldName = "PageTitle"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 152
        '
        'text256
        '
        Me.text256.AutoHeight = False
        Me.text256.MaxLength = 256
        Me.text256.Name = "text256"
        '
        'colMetaDescription
        '
        Me.colMetaDescription.Caption = "Meta Description"
        Me.colMetaDescription.ColumnEdit = Me.text256
        Me.colMetaDescription.FieldName = "MetaDescription"
        Me.colMetaDescription.Name = "colMetaDescription"
        Me.colMetaDescription.Visible = True
        Me.colMetaDescription.VisibleIndex = 2
        '
        'colMetaKeywords
        '
        Me.colMetaKeywords.Caption = "MetaKeywords"
        Me.colMetaKeywords.ColumnEdit = Me.text256
        Me.colMetaKeywords.FieldName = "MetaKeywords"
        Me.colMetaKeywords.Name = "colMetaKeywords"
        Me.colMetaKeywords.Visible = True
        Me.colMetaKeywords.VisibleIndex = 3
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Header HTML"
        Me.GridColumn3.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.GridColumn3.FieldName = "HeaderHTML"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 4
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnDeletePage)
        Me.PanelControl1.Controls.Add(Me.btnAdd)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 586)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(350, 34)
        Me.PanelControl1.TabIndex = 5
        '
        'btnDeletePage
        '
        Me.btnDeletePage.Location = New System.Drawing.Point(89, 5)
        Me.btnDeletePage.Name = "btnDeletePage"
        Me.btnDeletePage.Size = New System.Drawing.Size(84, 24)
        Me.btnDeletePage.TabIndex = 1
        Me.btnDeletePage.Text = "Delete Page"
        '
        'btnAdd
        '
        Me.btnAdd.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnAdd.DropDownControl = Me.popupAddPage
        Me.btnAdd.Location = New System.Drawing.Point(5, 5)
        Me.btnAdd.MenuManager = Me.BarManager1
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(78, 24)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = "Add Page"
        '
        'popupAddPage
        '
        Me.popupAddPage.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupAddPage.Controls.Add(Me.pnlSEO)
        Me.popupAddPage.Controls.Add(Me.LabelControl3)
        Me.popupAddPage.Controls.Add(Me.txtNewPageTitle)
        Me.popupAddPage.Controls.Add(Me.txtNewPageFileName)
        Me.popupAddPage.Controls.Add(Me.LabelControl2)
        Me.popupAddPage.Controls.Add(Me.LabelControl1)
        Me.popupAddPage.Controls.Add(Me.btnCancelAdd)
        Me.popupAddPage.Controls.Add(Me.btnAddPage)
        Me.popupAddPage.Location = New System.Drawing.Point(59, 675)
        Me.popupAddPage.Manager = Me.BarManager1
        Me.popupAddPage.Name = "popupAddPage"
        Me.popupAddPage.Size = New System.Drawing.Size(502, 161)
        Me.popupAddPage.TabIndex = 7
        Me.popupAddPage.Visible = False
        '
        'pnlSEO
        '
        Me.pnlSEO.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSEO.Controls.Add(Me.LabelControl5)
        Me.pnlSEO.Controls.Add(Me.txtNewMetaKeywords)
        Me.pnlSEO.Controls.Add(Me.txtNewMetaDescription)
        Me.pnlSEO.Controls.Add(Me.LabelControl6)
        Me.pnlSEO.Location = New System.Drawing.Point(3, 64)
        Me.pnlSEO.Name = "pnlSEO"
        Me.pnlSEO.Size = New System.Drawing.Size(491, 56)
        Me.pnlSEO.TabIndex = 11
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(7, 8)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl5.TabIndex = 7
        Me.LabelControl5.Text = "Meta Description"
        '
        'txtNewMetaKeywords
        '
        Me.txtNewMetaKeywords.Location = New System.Drawing.Point(119, 31)
        Me.txtNewMetaKeywords.MenuManager = Me.BarManager1
        Me.txtNewMetaKeywords.Name = "txtNewMetaKeywords"
        Me.txtNewMetaKeywords.Properties.MaxLength = 256
        Me.txtNewMetaKeywords.Size = New System.Drawing.Size(363, 20)
        Me.txtNewMetaKeywords.TabIndex = 10
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.MaxItemId = 0
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1456, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 852)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1456, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 852)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1456, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 852)
        '
        'txtNewMetaDescription
        '
        Me.txtNewMetaDescription.Location = New System.Drawing.Point(119, 5)
        Me.txtNewMetaDescription.MenuManager = Me.BarManager1
        Me.txtNewMetaDescription.Name = "txtNewMetaDescription"
        Me.txtNewMetaDescription.Properties.MaxLength = 256
        Me.txtNewMetaDescription.Size = New System.Drawing.Size(363, 20)
        Me.txtNewMetaDescription.TabIndex = 8
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(7, 34)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl6.TabIndex = 9
        Me.LabelControl6.Text = "Meta Keywords"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(282, 13)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(153, 13)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "do not include the file extension"
        '
        'txtNewPageTitle
        '
        Me.txtNewPageTitle.Location = New System.Drawing.Point(122, 40)
        Me.txtNewPageTitle.MenuManager = Me.BarManager1
        Me.txtNewPageTitle.Name = "txtNewPageTitle"
        Me.txtNewPageTitle.Properties.MaxLength = 256
        Me.txtNewPageTitle.Size = New System.Drawing.Size(363, 20)
        Me.txtNewPageTitle.TabIndex = 5
        '
        'txtNewPageFileName
        '
        Me.txtNewPageFileName.Location = New System.Drawing.Point(122, 11)
        Me.txtNewPageFileName.MenuManager = Me.BarManager1
        Me.txtNewPageFileName.Name = "txtNewPageFileName"
        Me.txtNewPageFileName.Properties.Mask.EditMask = "[a-zA-Z0-9]+"
        Me.txtNewPageFileName.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtNewPageFileName.Properties.Mask.ShowPlaceHolders = False
        Me.txtNewPageFileName.Properties.MaxLength = 30
        Me.txtNewPageFileName.Size = New System.Drawing.Size(143, 20)
        Me.txtNewPageFileName.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(10, 43)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "<title> tag"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Page File Name"
        '
        'btnCancelAdd
        '
        Me.btnCancelAdd.Location = New System.Drawing.Point(351, 128)
        Me.btnCancelAdd.Name = "btnCancelAdd"
        Me.btnCancelAdd.Size = New System.Drawing.Size(64, 21)
        Me.btnCancelAdd.TabIndex = 1
        Me.btnCancelAdd.Text = "Cancel"
        '
        'btnAddPage
        '
        Me.btnAddPage.Location = New System.Drawing.Point(421, 128)
        Me.btnAddPage.Name = "btnAddPage"
        Me.btnAddPage.Size = New System.Drawing.Size(64, 21)
        Me.btnAddPage.TabIndex = 0
        Me.btnAddPage.Text = "Add"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.SplitterItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(897, 632)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GridControl1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(354, 574)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(354, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 574)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.PanelControl1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 574)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 38)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(104, 38)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(354, 38)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.PanelControl2
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(354, 574)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 38)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(204, 38)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(523, 38)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.HTMLCustomPages
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(359, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(518, 574)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'PanelCustomWebPages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.popupAddPage)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "PanelCustomWebPages"
        Me.Size = New System.Drawing.Size(1456, 852)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSWebPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.text50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.text256, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.popupAddPage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupAddPage.ResumeLayout(False)
        Me.popupAddPage.PerformLayout()
        CType(Me.pnlSEO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSEO.ResumeLayout(False)
        Me.pnlSEO.PerformLayout()
        CType(Me.txtNewMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewMetaDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewPageTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewPageFileName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAdd As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popupAddPage As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents btnCancelAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddPage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNewPageTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNewPageFileName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDeletePage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BSWebPages As System.Windows.Forms.BindingSource
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents text50 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents text256 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents link1 As System.Windows.Forms.LinkLabel
    Friend WithEvents HTMLCustomPages As PelveNex.PanelHTMLEditor
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colMetaDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMetaKeywords As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlSEO As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNewMetaKeywords As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNewMetaDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit

End Class
