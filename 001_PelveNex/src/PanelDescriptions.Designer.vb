<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelDescriptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelDescriptions))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tvDescriptions = New System.Windows.Forms.TreeView()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnViewProperty = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPlainTextDescription = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDuplicateForAgent = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReset = New DevExpress.XtraEditors.DropDownButton()
        Me.popupResetDescriptions = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.lnkDescriptionPreview = New System.Windows.Forms.LinkLabel()
        Me.gleTemplates = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BSTemplates = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnCancelReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDoReset = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.btnImportDescriptions = New DevExpress.XtraEditors.DropDownButton()
        Me.popupImport = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.ckAdminOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.ckCreateNewSet = New DevExpress.XtraEditors.CheckEdit()
        Me.lblWarning = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancelImport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImportDesc = New DevExpress.XtraEditors.SimpleButton()
        Me.txtImportPropertyRef = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnDelDescription = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddDescription = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMoveDescriptionDown = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMoveDescriptionUp = New DevExpress.XtraEditors.SimpleButton()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PasteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.WinHTMLEditorToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.WinHTMLEditorToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.NewHTMLEditor = New PelveNex.PanelHTMLEditor()
        Me.pnlMain = New DevExpress.XtraEditors.PanelControl()
        Me.pnlSelectSet = New DevExpress.XtraEditors.PanelControl()
        Me.btnNewSet = New DevExpress.XtraEditors.DropDownButton()
        Me.popupAddEditDescriptionSet = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.ckShowContactForm = New DevExpress.XtraEditors.CheckEdit()
        Me.grpSEO = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPageTitle = New DevExpress.XtraEditors.TextEdit()
        Me.txtMetaKeywords = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMetaDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSearchGridOverview = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSetName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.ckSetAsDefault = New DevExpress.XtraEditors.CheckEdit()
        Me.txtBullet4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBullet5 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBullet3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBullet2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBullet1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBulletsTitle = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSubmitAddEditDescriptionSet = New DevExpress.XtraEditors.SimpleButton()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.btnEditSet = New DevExpress.XtraEditors.DropDownButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.gleDescriptionSet = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtHeadline = New DevExpress.XtraEditors.TextEdit()
        Me.lblHeadline = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.popupResetDescriptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupResetDescriptions.SuspendLayout()
        CType(Me.gleTemplates.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupImport.SuspendLayout()
        CType(Me.ckAdminOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCreateNewSet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImportPropertyRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.pnlSelectSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSelectSet.SuspendLayout()
        CType(Me.popupAddEditDescriptionSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupAddEditDescriptionSet.SuspendLayout()
        CType(Me.ckShowContactForm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSEO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSEO.SuspendLayout()
        CType(Me.txtPageTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMetaDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSearchGridOverview.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSetAsDefault.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBullet4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBullet5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBullet3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBullet2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBullet1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBulletsTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleDescriptionSet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeadline.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "DefaultSet"
        Me.GridColumn2.FieldName = "DefaultSet"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.ShowInCustomizationForm = False
        '
        'tvDescriptions
        '
        Me.tvDescriptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.tvDescriptions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvDescriptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvDescriptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvDescriptions.ForeColor = System.Drawing.Color.Black
        Me.tvDescriptions.HideSelection = False
        Me.tvDescriptions.HotTracking = True
        Me.tvDescriptions.LabelEdit = True
        Me.tvDescriptions.Location = New System.Drawing.Point(0, 49)
        Me.tvDescriptions.Name = "tvDescriptions"
        Me.tvDescriptions.ShowPlusMinus = False
        Me.tvDescriptions.ShowRootLines = False
        Me.tvDescriptions.Size = New System.Drawing.Size(133, 611)
        Me.tvDescriptions.TabIndex = 1
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(0, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Label31.Size = New System.Drawing.Size(133, 49)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Use the list below to edit or set the sort order of your Descriptions. "
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnViewProperty)
        Me.PanelControl1.Controls.Add(Me.btnPlainTextDescription)
        Me.PanelControl1.Controls.Add(Me.btnDuplicateForAgent)
        Me.PanelControl1.Controls.Add(Me.btnReset)
        Me.PanelControl1.Controls.Add(Me.btnImportDescriptions)
        Me.PanelControl1.Controls.Add(Me.btnDelDescription)
        Me.PanelControl1.Controls.Add(Me.btnAddDescription)
        Me.PanelControl1.Controls.Add(Me.btnMoveDescriptionDown)
        Me.PanelControl1.Controls.Add(Me.btnMoveDescriptionUp)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(133, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(117, 660)
        Me.PanelControl1.TabIndex = 6
        '
        'btnViewProperty
        '
        Me.btnViewProperty.Image = My.Resources.Resources.navLiveViewWebSite16
        Me.btnViewProperty.Location = New System.Drawing.Point(17, 492)
        Me.btnViewProperty.Name = "btnViewProperty"
        Me.btnViewProperty.Size = New System.Drawing.Size(88, 31)
        Me.btnViewProperty.TabIndex = 12
        Me.btnViewProperty.Text = "Preview"
        '
        'btnPlainTextDescription
        '
        Me.btnPlainTextDescription.Appearance.Options.UseTextOptions = True
        Me.btnPlainTextDescription.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnPlainTextDescription.Image = My.Resources.Resources.navAddress16
        Me.btnPlainTextDescription.Location = New System.Drawing.Point(17, 435)
        Me.btnPlainTextDescription.Name = "btnPlainTextDescription"
        Me.btnPlainTextDescription.Size = New System.Drawing.Size(88, 30)
        Me.btnPlainTextDescription.TabIndex = 15
        Me.btnPlainTextDescription.Text = "Plain Text"
        '
        'btnDuplicateForAgent
        '
        Me.btnDuplicateForAgent.Appearance.Options.UseTextOptions = True
        Me.btnDuplicateForAgent.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnDuplicateForAgent.Image = CType(resources.GetObject("btnDuplicateForAgent.Image"), System.Drawing.Image)
        Me.btnDuplicateForAgent.Location = New System.Drawing.Point(17, 375)
        Me.btnDuplicateForAgent.Name = "btnDuplicateForAgent"
        Me.btnDuplicateForAgent.Size = New System.Drawing.Size(88, 46)
        Me.btnDuplicateForAgent.TabIndex = 14
        Me.btnDuplicateForAgent.Text = "Duplicate for agent"
        '
        'btnReset
        '
        Me.btnReset.Appearance.Options.UseTextOptions = True
        Me.btnReset.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnReset.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Hide
        Me.btnReset.DropDownControl = Me.popupResetDescriptions
        Me.btnReset.Image = My.Resources.Resources.ImportDescriptions
        Me.btnReset.Location = New System.Drawing.Point(6, 303)
        Me.btnReset.MenuManager = Me.BarManager1
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(108, 35)
        Me.btnReset.TabIndex = 12
        Me.btnReset.Text = "Set / Reset Template"
        '
        'popupResetDescriptions
        '
        Me.popupResetDescriptions.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupResetDescriptions.CloseOnLostFocus = False
        Me.popupResetDescriptions.CloseOnOuterMouseClick = False
        Me.popupResetDescriptions.Controls.Add(Me.lnkDescriptionPreview)
        Me.popupResetDescriptions.Controls.Add(Me.gleTemplates)
        Me.popupResetDescriptions.Controls.Add(Me.btnCancelReset)
        Me.popupResetDescriptions.Controls.Add(Me.btnDoReset)
        Me.popupResetDescriptions.Controls.Add(Me.LabelControl13)
        Me.popupResetDescriptions.Location = New System.Drawing.Point(1377, 93)
        Me.popupResetDescriptions.Manager = Me.BarManager1
        Me.popupResetDescriptions.Name = "popupResetDescriptions"
        Me.popupResetDescriptions.ShowCloseButton = True
        Me.popupResetDescriptions.Size = New System.Drawing.Size(287, 140)
        Me.popupResetDescriptions.TabIndex = 77
        Me.popupResetDescriptions.Visible = False
        '
        'lnkDescriptionPreview
        '
        Me.lnkDescriptionPreview.AutoSize = True
        Me.lnkDescriptionPreview.Location = New System.Drawing.Point(195, 64)
        Me.lnkDescriptionPreview.Name = "lnkDescriptionPreview"
        Me.lnkDescriptionPreview.Size = New System.Drawing.Size(82, 13)
        Me.lnkDescriptionPreview.TabIndex = 5
        Me.lnkDescriptionPreview.TabStop = True
        Me.lnkDescriptionPreview.Text = "Click to preview"
        '
        'gleTemplates
        '
        Me.gleTemplates.EditValue = 41123
        Me.gleTemplates.Location = New System.Drawing.Point(9, 61)
        Me.gleTemplates.MenuManager = Me.BarManager1
        Me.gleTemplates.Name = "gleTemplates"
        Me.gleTemplates.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleTemplates.Properties.DataSource = Me.BSTemplates
        Me.gleTemplates.Properties.DisplayMember = "Name"
        Me.gleTemplates.Properties.PopupFormSize = New System.Drawing.Size(0, 30)
        Me.gleTemplates.Properties.PopupSizeable = False
        Me.gleTemplates.Properties.ValueMember = "PropertyID"
        Me.gleTemplates.Properties.View = Me.GridView1
        Me.gleTemplates.Size = New System.Drawing.Size(152, 20)
        Me.gleTemplates.TabIndex = 4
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1756, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 799)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1756, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 799)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1756, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 799)
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn3, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.FieldName = "Name"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ShowCaption = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'btnCancelReset
        '
        Me.btnCancelReset.Location = New System.Drawing.Point(9, 102)
        Me.btnCancelReset.Name = "btnCancelReset"
        Me.btnCancelReset.Size = New System.Drawing.Size(54, 24)
        Me.btnCancelReset.TabIndex = 3
        Me.btnCancelReset.Text = "Cancel"
        '
        'btnDoReset
        '
        Me.btnDoReset.Location = New System.Drawing.Point(107, 102)
        Me.btnDoReset.Name = "btnDoReset"
        Me.btnDoReset.Size = New System.Drawing.Size(54, 24)
        Me.btnDoReset.TabIndex = 2
        Me.btnDoReset.Text = "Reset"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl13.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl13.Location = New System.Drawing.Point(9, 8)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(268, 45)
        Me.LabelControl13.TabIndex = 0
        Me.LabelControl13.Text = "Warning, resetting the description set will delete all the descriptions from the " & _
            "selected set and replace with the selected template descriptions below"
        '
        'btnImportDescriptions
        '
        Me.btnImportDescriptions.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Hide
        Me.btnImportDescriptions.DropDownControl = Me.popupImport
        Me.btnImportDescriptions.Image = CType(resources.GetObject("btnImportDescriptions.Image"), System.Drawing.Image)
        Me.btnImportDescriptions.Location = New System.Drawing.Point(17, 344)
        Me.btnImportDescriptions.MenuManager = Me.BarManager1
        Me.btnImportDescriptions.Name = "btnImportDescriptions"
        Me.btnImportDescriptions.Size = New System.Drawing.Size(88, 25)
        Me.btnImportDescriptions.TabIndex = 11
        Me.btnImportDescriptions.Text = "Import"
        Me.btnImportDescriptions.Visible = False
        '
        'popupImport
        '
        Me.popupImport.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupImport.Controls.Add(Me.ckAdminOnly)
        Me.popupImport.Controls.Add(Me.ckCreateNewSet)
        Me.popupImport.Controls.Add(Me.lblWarning)
        Me.popupImport.Controls.Add(Me.btnCancelImport)
        Me.popupImport.Controls.Add(Me.btnImportDesc)
        Me.popupImport.Controls.Add(Me.txtImportPropertyRef)
        Me.popupImport.Controls.Add(Me.LabelControl1)
        Me.popupImport.Location = New System.Drawing.Point(879, 595)
        Me.popupImport.Manager = Me.BarManager1
        Me.popupImport.Name = "popupImport"
        Me.popupImport.Size = New System.Drawing.Size(303, 155)
        Me.popupImport.TabIndex = 66
        Me.popupImport.Visible = False
        '
        'ckAdminOnly
        '
        Me.ckAdminOnly.Location = New System.Drawing.Point(18, 62)
        Me.ckAdminOnly.MenuManager = Me.BarManager1
        Me.ckAdminOnly.Name = "ckAdminOnly"
        Me.ckAdminOnly.Properties.Caption = "Admin Only?"
        Me.ckAdminOnly.Size = New System.Drawing.Size(98, 19)
        Me.ckAdminOnly.TabIndex = 6
        '
        'ckCreateNewSet
        '
        Me.ckCreateNewSet.EditValue = True
        Me.ckCreateNewSet.Location = New System.Drawing.Point(16, 37)
        Me.ckCreateNewSet.MenuManager = Me.BarManager1
        Me.ckCreateNewSet.Name = "ckCreateNewSet"
        Me.ckCreateNewSet.Properties.Caption = "Create new set? (else overwrite default)"
        Me.ckCreateNewSet.Size = New System.Drawing.Size(273, 19)
        Me.ckCreateNewSet.TabIndex = 5
        '
        'lblWarning
        '
        Me.lblWarning.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblWarning.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblWarning.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblWarning.Location = New System.Drawing.Point(18, 87)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(269, 29)
        Me.lblWarning.TabIndex = 4
        Me.lblWarning.Text = "Warning, this will delete all existing descriptions from the default MC set for t" & _
            "he current property."
        Me.lblWarning.Visible = False
        '
        'btnCancelImport
        '
        Me.btnCancelImport.Image = CType(resources.GetObject("btnCancelImport.Image"), System.Drawing.Image)
        Me.btnCancelImport.Location = New System.Drawing.Point(138, 122)
        Me.btnCancelImport.Name = "btnCancelImport"
        Me.btnCancelImport.Size = New System.Drawing.Size(65, 24)
        Me.btnCancelImport.TabIndex = 3
        Me.btnCancelImport.Text = "Cancel"
        '
        'btnImportDesc
        '
        Me.btnImportDesc.Image = CType(resources.GetObject("btnImportDesc.Image"), System.Drawing.Image)
        Me.btnImportDesc.Location = New System.Drawing.Point(219, 122)
        Me.btnImportDesc.Name = "btnImportDesc"
        Me.btnImportDesc.Size = New System.Drawing.Size(70, 24)
        Me.btnImportDesc.TabIndex = 2
        Me.btnImportDesc.Text = "Import"
        '
        'txtImportPropertyRef
        '
        Me.txtImportPropertyRef.EditValue = "46617"
        Me.txtImportPropertyRef.Location = New System.Drawing.Point(159, 13)
        Me.txtImportPropertyRef.MenuManager = Me.BarManager1
        Me.txtImportPropertyRef.Name = "txtImportPropertyRef"
        Me.txtImportPropertyRef.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImportPropertyRef.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtImportPropertyRef.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtImportPropertyRef.Properties.Mask.ShowPlaceHolders = False
        Me.txtImportPropertyRef.Size = New System.Drawing.Size(130, 20)
        Me.txtImportPropertyRef.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(131, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Property ID to Import From"
        '
        'btnDelDescription
        '
        Me.btnDelDescription.Image = My.Resources.Resources.navDel40px1
        Me.btnDelDescription.Location = New System.Drawing.Point(36, 249)
        Me.btnDelDescription.Name = "btnDelDescription"
        Me.btnDelDescription.Size = New System.Drawing.Size(48, 48)
        Me.btnDelDescription.TabIndex = 10
        Me.btnDelDescription.ToolTip = "Delete the currently selected description"
        '
        'btnAddDescription
        '
        Me.btnAddDescription.Image = My.Resources.Resources.navAdd40px1
        Me.btnAddDescription.Location = New System.Drawing.Point(36, 195)
        Me.btnAddDescription.Name = "btnAddDescription"
        Me.btnAddDescription.Size = New System.Drawing.Size(48, 48)
        Me.btnAddDescription.TabIndex = 9
        Me.btnAddDescription.Text = "SimpleButton1"
        Me.btnAddDescription.ToolTip = "Add a new description"
        '
        'btnMoveDescriptionDown
        '
        Me.btnMoveDescriptionDown.Image = My.Resources.Resources.navDownArrow40px
        Me.btnMoveDescriptionDown.Location = New System.Drawing.Point(36, 107)
        Me.btnMoveDescriptionDown.Name = "btnMoveDescriptionDown"
        Me.btnMoveDescriptionDown.Size = New System.Drawing.Size(48, 48)
        Me.btnMoveDescriptionDown.TabIndex = 8
        Me.btnMoveDescriptionDown.Text = "SimpleButton1"
        '
        'btnMoveDescriptionUp
        '
        Me.btnMoveDescriptionUp.Image = My.Resources.Resources.navUpArrow40px
        Me.btnMoveDescriptionUp.Location = New System.Drawing.Point(36, 50)
        Me.btnMoveDescriptionUp.Name = "btnMoveDescriptionUp"
        Me.btnMoveDescriptionUp.Size = New System.Drawing.Size(48, 48)
        Me.btnMoveDescriptionUp.TabIndex = 7
        Me.btnMoveDescriptionUp.Text = "SimpleButton1"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 26)
        Me.NewToolStripButton.Text = "&New"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 26)
        Me.OpenToolStripButton.Text = "&Open"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 26)
        Me.SaveToolStripButton.Text = "&Save"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 26)
        Me.PrintToolStripButton.Text = "&Print"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 29)
        '
        'CutToolStripButton
        '
        Me.CutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CutToolStripButton.Image = CType(resources.GetObject("CutToolStripButton.Image"), System.Drawing.Image)
        Me.CutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripButton.Name = "CutToolStripButton"
        Me.CutToolStripButton.Size = New System.Drawing.Size(23, 26)
        Me.CutToolStripButton.Text = "C&ut"
        '
        'CopyToolStripButton
        '
        Me.CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyToolStripButton.Image = CType(resources.GetObject("CopyToolStripButton.Image"), System.Drawing.Image)
        Me.CopyToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripButton.Name = "CopyToolStripButton"
        Me.CopyToolStripButton.Size = New System.Drawing.Size(23, 26)
        Me.CopyToolStripButton.Text = "&Copy"
        '
        'PasteToolStripButton
        '
        Me.PasteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteToolStripButton.Image = CType(resources.GetObject("PasteToolStripButton.Image"), System.Drawing.Image)
        Me.PasteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripButton.Name = "PasteToolStripButton"
        Me.PasteToolStripButton.Size = New System.Drawing.Size(23, 26)
        Me.PasteToolStripButton.Text = "&Paste"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 26)
        Me.HelpToolStripButton.Text = "He&lp"
        '
        'WinHTMLEditorToolStrip1
        '
        Me.WinHTMLEditorToolStrip1.BackgroundImage = CType(resources.GetObject("WinHTMLEditorToolStrip1.BackgroundImage"), System.Drawing.Image)
        Me.WinHTMLEditorToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.WinHTMLEditorToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.WinHTMLEditorToolStrip1.Name = "WinHTMLEditorToolStrip1"
        Me.WinHTMLEditorToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.WinHTMLEditorToolStrip1.Size = New System.Drawing.Size(535, 29)
        Me.WinHTMLEditorToolStrip1.TabIndex = 2
        '
        'WinHTMLEditorToolStrip2
        '
        Me.WinHTMLEditorToolStrip2.Location = New System.Drawing.Point(0, 29)
        Me.WinHTMLEditorToolStrip2.Name = "WinHTMLEditorToolStrip2"
        Me.WinHTMLEditorToolStrip2.Size = New System.Drawing.Size(583, 25)
        Me.WinHTMLEditorToolStrip2.TabIndex = 3
        Me.WinHTMLEditorToolStrip2.Visible = False
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.DataBindings.Add(New System.Windows.Forms.Binding("SplitterPosition", My.MySettings.Default, "DescriptionsSplitterPosition", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 55)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.NewHTMLEditor)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.tvDescriptions)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.Label31)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(846, 660)
        Me.SplitContainerControl1.SplitterPosition = My.MySettings.Default.DescriptionsSplitterPosition
        Me.SplitContainerControl1.TabIndex = 61
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'NewHTMLEditor
        '
        Me.NewHTMLEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NewHTMLEditor.Location = New System.Drawing.Point(0, 0)
        Me.NewHTMLEditor.Name = "NewHTMLEditor"
        Me.NewHTMLEditor.Size = New System.Drawing.Size(591, 660)
        Me.NewHTMLEditor.TabIndex = 9
        Me.NewHTMLEditor.WarnOnPaste = True
        '
        'pnlMain
        '
        Me.pnlMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMain.Controls.Add(Me.SplitContainerControl1)
        Me.pnlMain.Controls.Add(Me.pnlSelectSet)
        Me.pnlMain.Location = New System.Drawing.Point(14, 12)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(846, 715)
        Me.pnlMain.TabIndex = 71
        '
        'pnlSelectSet
        '
        Me.pnlSelectSet.Controls.Add(Me.btnNewSet)
        Me.pnlSelectSet.Controls.Add(Me.btnEditSet)
        Me.pnlSelectSet.Controls.Add(Me.LabelControl3)
        Me.pnlSelectSet.Controls.Add(Me.gleDescriptionSet)
        Me.pnlSelectSet.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSelectSet.Location = New System.Drawing.Point(0, 0)
        Me.pnlSelectSet.Name = "pnlSelectSet"
        Me.pnlSelectSet.Size = New System.Drawing.Size(846, 55)
        Me.pnlSelectSet.TabIndex = 62
        '
        'btnNewSet
        '
        Me.btnNewSet.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Hide
        Me.btnNewSet.DropDownControl = Me.popupAddEditDescriptionSet
        Me.btnNewSet.Image = My.Resources.Resources.navPropertyName16
        Me.btnNewSet.Location = New System.Drawing.Point(519, 12)
        Me.btnNewSet.MenuManager = Me.BarManager1
        Me.btnNewSet.Name = "btnNewSet"
        Me.btnNewSet.Size = New System.Drawing.Size(108, 31)
        Me.btnNewSet.TabIndex = 3
        Me.btnNewSet.Text = "Add New Set"
        '
        'popupAddEditDescriptionSet
        '
        Me.popupAddEditDescriptionSet.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupAddEditDescriptionSet.Controls.Add(Me.txtHeadline)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.lblHeadline)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.ckShowContactForm)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.grpSEO)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.txtSearchGridOverview)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.LabelControl12)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.LabelControl11)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.txtSetName)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.LabelControl10)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.ckSetAsDefault)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.txtBullet4)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.txtBullet5)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.txtBullet3)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.txtBullet2)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.txtBullet1)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.txtBulletsTitle)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.LabelControl9)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.LabelControl8)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.LabelControl7)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.LabelControl6)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.LabelControl5)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.LabelControl4)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.btnSubmitAddEditDescriptionSet)
        Me.popupAddEditDescriptionSet.Controls.Add(Me.ShapeContainer1)
        Me.popupAddEditDescriptionSet.Location = New System.Drawing.Point(879, 12)
        Me.popupAddEditDescriptionSet.Manager = Me.BarManager1
        Me.popupAddEditDescriptionSet.Name = "popupAddEditDescriptionSet"
        Me.popupAddEditDescriptionSet.ShowCloseButton = True
        Me.popupAddEditDescriptionSet.Size = New System.Drawing.Size(477, 503)
        Me.popupAddEditDescriptionSet.TabIndex = 72
        Me.popupAddEditDescriptionSet.Visible = False
        '
        'ckShowContactForm
        '
        Me.ckShowContactForm.Location = New System.Drawing.Point(8, 337)
        Me.ckShowContactForm.MenuManager = Me.BarManager1
        Me.ckShowContactForm.Name = "ckShowContactForm"
        Me.ckShowContactForm.Properties.Caption = "Show contact form on property description page?"
        Me.ckShowContactForm.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckShowContactForm.Size = New System.Drawing.Size(265, 19)
        Me.ckShowContactForm.TabIndex = 27
        '
        'grpSEO
        '
        Me.grpSEO.Controls.Add(Me.LabelControl19)
        Me.grpSEO.Controls.Add(Me.LabelControl18)
        Me.grpSEO.Controls.Add(Me.LabelControl17)
        Me.grpSEO.Controls.Add(Me.txtPageTitle)
        Me.grpSEO.Controls.Add(Me.txtMetaKeywords)
        Me.grpSEO.Controls.Add(Me.LabelControl16)
        Me.grpSEO.Controls.Add(Me.txtMetaDescription)
        Me.grpSEO.Controls.Add(Me.LabelControl15)
        Me.grpSEO.Controls.Add(Me.LabelControl14)
        Me.grpSEO.Location = New System.Drawing.Point(9, 360)
        Me.grpSEO.Name = "grpSEO"
        Me.grpSEO.Size = New System.Drawing.Size(462, 134)
        Me.grpSEO.TabIndex = 26
        Me.grpSEO.Text = "SEO"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(98, 115)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(329, 13)
        Me.LabelControl19.TabIndex = 28
        Me.LabelControl19.Text = "[overview] = First 75 characters from Search Grid Overview (above)"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(261, 99)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(188, 13)
        Me.LabelControl18.TabIndex = 27
        Me.LabelControl18.Text = "[propertytitle] = Property Title (above)"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(98, 99)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(128, 13)
        Me.LabelControl17.TabIndex = 26
        Me.LabelControl17.Text = "[propertyid] = Property ID"
        '
        'txtPageTitle
        '
        Me.txtPageTitle.EditValue = ""
        Me.txtPageTitle.Location = New System.Drawing.Point(98, 27)
        Me.txtPageTitle.MenuManager = Me.BarManager1
        Me.txtPageTitle.Name = "txtPageTitle"
        Me.txtPageTitle.Properties.MaxLength = 256
        Me.txtPageTitle.Size = New System.Drawing.Size(359, 20)
        Me.txtPageTitle.TabIndex = 21
        '
        'txtMetaKeywords
        '
        Me.txtMetaKeywords.EditValue = ""
        Me.txtMetaKeywords.Location = New System.Drawing.Point(98, 73)
        Me.txtMetaKeywords.MenuManager = Me.BarManager1
        Me.txtMetaKeywords.Name = "txtMetaKeywords"
        Me.txtMetaKeywords.Properties.MaxLength = 256
        Me.txtMetaKeywords.Size = New System.Drawing.Size(359, 20)
        Me.txtMetaKeywords.TabIndex = 23
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(11, 29)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl16.TabIndex = 20
        Me.LabelControl16.Text = "Page Title"
        '
        'txtMetaDescription
        '
        Me.txtMetaDescription.EditValue = ""
        Me.txtMetaDescription.Location = New System.Drawing.Point(98, 50)
        Me.txtMetaDescription.MenuManager = Me.BarManager1
        Me.txtMetaDescription.Name = "txtMetaDescription"
        Me.txtMetaDescription.Properties.MaxLength = 256
        Me.txtMetaDescription.Size = New System.Drawing.Size(359, 20)
        Me.txtMetaDescription.TabIndex = 22
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(11, 76)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl15.TabIndex = 24
        Me.LabelControl15.Text = "Meta Keywords"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(11, 53)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl14.TabIndex = 25
        Me.LabelControl14.Text = "Meta Description"
        '
        'txtSearchGridOverview
        '
        Me.txtSearchGridOverview.Location = New System.Drawing.Point(107, 288)
        Me.txtSearchGridOverview.MenuManager = Me.BarManager1
        Me.txtSearchGridOverview.Name = "txtSearchGridOverview"
        Me.txtSearchGridOverview.Size = New System.Drawing.Size(359, 47)
        Me.txtSearchGridOverview.TabIndex = 19
        Me.txtSearchGridOverview.UseOptimizedRendering = True
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl12.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl12.Location = New System.Drawing.Point(9, 290)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(65, 36)
        Me.LabelControl12.TabIndex = 18
        Me.LabelControl12.Text = "Search Grid Overview"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(12, 110)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(370, 13)
        Me.LabelControl11.TabIndex = 17
        Me.LabelControl11.Text = "The details below will show in the search grid for this property on the website"
        '
        'txtSetName
        '
        Me.txtSetName.EditValue = ""
        Me.txtSetName.Location = New System.Drawing.Point(104, 10)
        Me.txtSetName.MenuManager = Me.BarManager1
        Me.txtSetName.Name = "txtSetName"
        Me.txtSetName.Properties.MaxLength = 30
        Me.txtSetName.Size = New System.Drawing.Size(362, 20)
        Me.txtSetName.TabIndex = 0
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl10.TabIndex = 14
        Me.LabelControl10.Text = "Set Name"
        '
        'ckSetAsDefault
        '
        Me.ckSetAsDefault.Location = New System.Drawing.Point(203, 42)
        Me.ckSetAsDefault.MenuManager = Me.BarManager1
        Me.ckSetAsDefault.Name = "ckSetAsDefault"
        Me.ckSetAsDefault.Properties.Caption = "Use this set for your website?"
        Me.ckSetAsDefault.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckSetAsDefault.Size = New System.Drawing.Size(179, 19)
        Me.ckSetAsDefault.TabIndex = 1
        '
        'txtBullet4
        '
        Me.txtBullet4.EditValue = ""
        Me.txtBullet4.Location = New System.Drawing.Point(104, 231)
        Me.txtBullet4.MenuManager = Me.BarManager1
        Me.txtBullet4.Name = "txtBullet4"
        Me.txtBullet4.Properties.MaxLength = 150
        Me.txtBullet4.Size = New System.Drawing.Size(362, 20)
        Me.txtBullet4.TabIndex = 6
        '
        'txtBullet5
        '
        Me.txtBullet5.EditValue = ""
        Me.txtBullet5.Location = New System.Drawing.Point(104, 254)
        Me.txtBullet5.MenuManager = Me.BarManager1
        Me.txtBullet5.Name = "txtBullet5"
        Me.txtBullet5.Properties.MaxLength = 150
        Me.txtBullet5.Size = New System.Drawing.Size(362, 20)
        Me.txtBullet5.TabIndex = 7
        '
        'txtBullet3
        '
        Me.txtBullet3.EditValue = ""
        Me.txtBullet3.Location = New System.Drawing.Point(104, 208)
        Me.txtBullet3.MenuManager = Me.BarManager1
        Me.txtBullet3.Name = "txtBullet3"
        Me.txtBullet3.Properties.MaxLength = 150
        Me.txtBullet3.Size = New System.Drawing.Size(362, 20)
        Me.txtBullet3.TabIndex = 5
        '
        'txtBullet2
        '
        Me.txtBullet2.EditValue = ""
        Me.txtBullet2.Location = New System.Drawing.Point(104, 185)
        Me.txtBullet2.MenuManager = Me.BarManager1
        Me.txtBullet2.Name = "txtBullet2"
        Me.txtBullet2.Properties.MaxLength = 150
        Me.txtBullet2.Size = New System.Drawing.Size(362, 20)
        Me.txtBullet2.TabIndex = 4
        '
        'txtBullet1
        '
        Me.txtBullet1.EditValue = ""
        Me.txtBullet1.Location = New System.Drawing.Point(104, 162)
        Me.txtBullet1.MenuManager = Me.BarManager1
        Me.txtBullet1.Name = "txtBullet1"
        Me.txtBullet1.Properties.MaxLength = 150
        Me.txtBullet1.Size = New System.Drawing.Size(362, 20)
        Me.txtBullet1.TabIndex = 3
        '
        'txtBulletsTitle
        '
        Me.txtBulletsTitle.EditValue = ""
        Me.txtBulletsTitle.Location = New System.Drawing.Point(104, 139)
        Me.txtBulletsTitle.MenuManager = Me.BarManager1
        Me.txtBulletsTitle.Name = "txtBulletsTitle"
        Me.txtBulletsTitle.Properties.MaxLength = 50
        Me.txtBulletsTitle.Size = New System.Drawing.Size(362, 20)
        Me.txtBulletsTitle.TabIndex = 2
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(12, 165)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl9.TabIndex = 6
        Me.LabelControl9.Text = "Bullet Point 1"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 188)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl8.TabIndex = 5
        Me.LabelControl8.Text = "Bullet Point 2"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(12, 211)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl7.TabIndex = 4
        Me.LabelControl7.Text = "Bullet Point 3"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 234)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl6.TabIndex = 3
        Me.LabelControl6.Text = "Bullet Point 4"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 257)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "Bullet Point 5"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 141)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "Property Title"
        '
        'btnSubmitAddEditDescriptionSet
        '
        Me.btnSubmitAddEditDescriptionSet.Location = New System.Drawing.Point(405, 40)
        Me.btnSubmitAddEditDescriptionSet.Name = "btnSubmitAddEditDescriptionSet"
        Me.btnSubmitAddEditDescriptionSet.Size = New System.Drawing.Size(61, 21)
        Me.btnSubmitAddEditDescriptionSet.TabIndex = 0
        Me.btnSubmitAddEditDescriptionSet.Text = "Add"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(477, 503)
        Me.ShapeContainer1.TabIndex = 16
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 12
        Me.LineShape1.X2 = 458
        Me.LineShape1.Y1 = 69
        Me.LineShape1.Y2 = 69
        '
        'btnEditSet
        '
        Me.btnEditSet.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Hide
        Me.btnEditSet.DropDownControl = Me.popupAddEditDescriptionSet
        Me.btnEditSet.Image = My.Resources.Resources.navTitleBulletPoints16
        Me.btnEditSet.Location = New System.Drawing.Point(376, 12)
        Me.btnEditSet.MenuManager = Me.BarManager1
        Me.btnEditSet.Name = "btnEditSet"
        Me.btnEditSet.Size = New System.Drawing.Size(137, 31)
        Me.btnEditSet.TabIndex = 2
        Me.btnEditSet.Text = "Title / Bullet Points"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 21)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Description Set"
        '
        'gleDescriptionSet
        '
        Me.gleDescriptionSet.EditValue = -1
        Me.gleDescriptionSet.Location = New System.Drawing.Point(91, 17)
        Me.gleDescriptionSet.MenuManager = Me.BarManager1
        Me.gleDescriptionSet.Name = "gleDescriptionSet"
        Me.gleDescriptionSet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleDescriptionSet.Properties.NullText = ""
        Me.gleDescriptionSet.Properties.View = Me.GridLookUpEdit1View
        Me.gleDescriptionSet.Size = New System.Drawing.Size(261, 20)
        Me.gleDescriptionSet.TabIndex = 0
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition1.Appearance.Options.UseFont = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.GridColumn2
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = CType(1, Byte)
        Me.GridLookUpEdit1View.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "SetName"
        Me.GridColumn1.FieldName = "SetName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'txtHeadline
        '
        Me.txtHeadline.EditValue = ""
        Me.txtHeadline.Location = New System.Drawing.Point(104, 78)
        Me.txtHeadline.MenuManager = Me.BarManager1
        Me.txtHeadline.Name = "txtHeadline"
        Me.txtHeadline.Properties.MaxLength = 200
        Me.txtHeadline.Size = New System.Drawing.Size(362, 20)
        Me.txtHeadline.TabIndex = 29
        '
        'lblHeadline
        '
        Me.lblHeadline.Location = New System.Drawing.Point(12, 80)
        Me.lblHeadline.Name = "lblHeadline"
        Me.lblHeadline.Size = New System.Drawing.Size(41, 13)
        Me.lblHeadline.TabIndex = 28
        Me.lblHeadline.Text = "Headline"
        '
        'PanelDescriptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.popupResetDescriptions)
        Me.Controls.Add(Me.popupAddEditDescriptionSet)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.popupImport)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "PanelDescriptions"
        Me.Size = New System.Drawing.Size(1756, 799)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.popupResetDescriptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupResetDescriptions.ResumeLayout(False)
        Me.popupResetDescriptions.PerformLayout()
        CType(Me.gleTemplates.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupImport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupImport.ResumeLayout(False)
        Me.popupImport.PerformLayout()
        CType(Me.ckAdminOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCreateNewSet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImportPropertyRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.pnlSelectSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSelectSet.ResumeLayout(False)
        Me.pnlSelectSet.PerformLayout()
        CType(Me.popupAddEditDescriptionSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupAddEditDescriptionSet.ResumeLayout(False)
        Me.popupAddEditDescriptionSet.PerformLayout()
        CType(Me.ckShowContactForm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSEO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSEO.ResumeLayout(False)
        Me.grpSEO.PerformLayout()
        CType(Me.txtPageTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMetaKeywords.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMetaDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSearchGridOverview.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSetAsDefault.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBullet4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBullet5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBullet3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBullet2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBullet1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBulletsTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleDescriptionSet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeadline.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents tvDescriptions As System.Windows.Forms.TreeView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnMoveDescriptionUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMoveDescriptionDown As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddDescription As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelDescription As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnImportDescriptions As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popupImport As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents btnCancelImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImportDesc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtImportPropertyRef As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblWarning As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NewHTMLEditor As PelveNex.PanelHTMLEditor
    Friend WithEvents WinHTMLEditorToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents WinHTMLEditorToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents pnlMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents popupAddEditDescriptionSet As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents txtSetName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckSetAsDefault As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtBullet4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBullet5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBullet3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBullet2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBullet1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBulletsTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSubmitAddEditDescriptionSet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlSelectSet As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gleDescriptionSet As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnEditSet As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents btnNewSet As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnReset As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popupResetDescriptions As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents lnkDescriptionPreview As System.Windows.Forms.LinkLabel
    Friend WithEvents gleTemplates As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents BSTemplates As System.Windows.Forms.BindingSource
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCancelReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDoReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSearchGridOverview As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDuplicateForAgent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpSEO As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtPageTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMetaKeywords As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMetaDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckCreateNewSet As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckAdminOnly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckShowContactForm As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnPlainTextDescription As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnViewProperty As DevExpress.XtraEditors.SimpleButton
    Private WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents txtHeadline As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblHeadline As DevExpress.XtraEditors.LabelControl

End Class
