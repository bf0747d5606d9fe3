<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelNewsLettersTemplates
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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.colDefault = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTemplateCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleTemplateCategory = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtTestEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtNewTemplateDescription = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnEdit = New DevExpress.XtraEditors.DropDownButton()
        Me.popupEditMode = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.btnDropDownEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.ckAdvancedMode = New DevExpress.XtraEditors.CheckEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ckStandardMode = New DevExpress.XtraEditors.CheckEdit()
        Me.btnSetDefaultQuoteTemplate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCreateDefaultTemplates = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSendToDistributionList = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPopupSendTestEmail = New DevExpress.XtraEditors.DropDownButton()
        Me.popupSendTestEmail = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSendTestEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteTemplate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPopupAddTemplate = New DevExpress.XtraEditors.DropDownButton()
        Me.popupAddTemplate = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.btnCancelNewTemplate = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnAddTemplate = New DevExpress.XtraEditors.SimpleButton()
        Me.BSTemplates = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTemplateName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TableLayoutRibbonPage1 = New DevExpress.XtraRichEdit.UI.TableLayoutRibbonPage()
        Me.TableAlignmentRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TableAlignmentRibbonPageGroup()
        Me.TableCellSizeRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TableCellSizeRibbonPageGroup()
        Me.TableMergeRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TableMergeRibbonPageGroup()
        Me.TableRowsAndColumnsRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TableRowsAndColumnsRibbonPageGroup()
        Me.TableTableRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TableTableRibbonPageGroup()
        Me.TableDesignRibbonPage1 = New DevExpress.XtraRichEdit.UI.TableDesignRibbonPage()
        Me.TableDrawBordersRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TableDrawBordersRibbonPageGroup()
        Me.TableStylesRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.TableStylesRibbonPageGroup()
        CType(Me.gleTemplateCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTestEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewTemplateDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.popupEditMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupEditMode.SuspendLayout()
        CType(Me.ckAdvancedMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStandardMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupSendTestEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupSendTestEmail.SuspendLayout()
        CType(Me.popupAddTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupAddTemplate.SuspendLayout()
        CType(Me.BSTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colDefault
        '
        Me.colDefault.Caption = "Default"
        Me.colDefault.FieldName = "Default"
        Me.colDefault.Name = "colDefault"
        Me.colDefault.OptionsColumn.ShowInCustomizationForm = False
        '
        'colTemplateCategory
        '
        Me.colTemplateCategory.Caption = "Category"
        Me.colTemplateCategory.ColumnEdit = Me.gleTemplateCategory
        Me.colTemplateCategory.FieldName = "TemplateCategory"
        Me.colTemplateCategory.Name = "colTemplateCategory"
        Me.colTemplateCategory.Visible = True
        Me.colTemplateCategory.VisibleIndex = 2
        '
        'gleTemplateCategory
        '
        Me.gleTemplateCategory.AutoHeight = False
        Me.gleTemplateCategory.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleTemplateCategory.DisplayMember = "Category"
        Me.gleTemplateCategory.Name = "gleTemplateCategory"
        Me.gleTemplateCategory.PopupFormSize = New System.Drawing.Size(0, 50)
        Me.gleTemplateCategory.ValueMember = "ID"
        Me.gleTemplateCategory.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsCustomization.AllowGroup = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.FieldName = "Category"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'txtTestEmail
        '
        Me.txtTestEmail.EditValue = ""
        Me.txtTestEmail.Location = New System.Drawing.Point(15, 36)
        Me.txtTestEmail.Name = "txtTestEmail"
        Me.txtTestEmail.Properties.MaxLength = 75
        Me.txtTestEmail.Properties.NullText = "Description"
        Me.txtTestEmail.Properties.NullValuePromptShowForEmptyValue = True
        Me.txtTestEmail.Size = New System.Drawing.Size(305, 20)
        Me.txtTestEmail.TabIndex = 2
        '
        'txtNewTemplateDescription
        '
        Me.txtNewTemplateDescription.EditValue = ""
        Me.txtNewTemplateDescription.Location = New System.Drawing.Point(15, 36)
        Me.txtNewTemplateDescription.Name = "txtNewTemplateDescription"
        Me.txtNewTemplateDescription.Properties.MaxLength = 75
        Me.txtNewTemplateDescription.Properties.NullText = "Description"
        Me.txtNewTemplateDescription.Properties.NullValuePromptShowForEmptyValue = True
        Me.txtNewTemplateDescription.Size = New System.Drawing.Size(305, 20)
        Me.txtNewTemplateDescription.TabIndex = 2
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnEdit)
        Me.PanelControl1.Controls.Add(Me.btnSetDefaultQuoteTemplate)
        Me.PanelControl1.Controls.Add(Me.btnCreateDefaultTemplates)
        Me.PanelControl1.Controls.Add(Me.btnSendToDistributionList)
        Me.PanelControl1.Controls.Add(Me.btnPopupSendTestEmail)
        Me.PanelControl1.Controls.Add(Me.btnDeleteTemplate)
        Me.PanelControl1.Controls.Add(Me.btnPopupAddTemplate)
        Me.PanelControl1.Location = New System.Drawing.Point(553, 62)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(148, 347)
        Me.PanelControl1.TabIndex = 5
        '
        'btnEdit
        '
        Me.btnEdit.DropDownControl = Me.popupEditMode
        Me.btnEdit.Image = My.Resources.Resources.navImageSettings16
        Me.btnEdit.Location = New System.Drawing.Point(14, 37)
        Me.btnEdit.MenuManager = Me.BarManager1
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(114, 23)
        Me.btnEdit.TabIndex = 7
        Me.btnEdit.Text = "Edit Template"
        '
        'popupEditMode
        '
        Me.popupEditMode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupEditMode.Controls.Add(Me.btnDropDownEdit)
        Me.popupEditMode.Controls.Add(Me.ckAdvancedMode)
        Me.popupEditMode.Controls.Add(Me.ckStandardMode)
        Me.popupEditMode.Location = New System.Drawing.Point(752, 192)
        Me.popupEditMode.Manager = Me.BarManager1
        Me.popupEditMode.Name = "popupEditMode"
        Me.popupEditMode.Size = New System.Drawing.Size(115, 73)
        Me.popupEditMode.TabIndex = 16
        Me.popupEditMode.Visible = False
        '
        'btnDropDownEdit
        '
        Me.btnDropDownEdit.Image = My.Resources.Resources.navImageSettings16
        Me.btnDropDownEdit.Location = New System.Drawing.Point(53, 44)
        Me.btnDropDownEdit.Name = "btnDropDownEdit"
        Me.btnDropDownEdit.Size = New System.Drawing.Size(59, 22)
        Me.btnDropDownEdit.TabIndex = 7
        Me.btnDropDownEdit.Text = "Edit"
        '
        'ckAdvancedMode
        '
        Me.ckAdvancedMode.Location = New System.Drawing.Point(3, 19)
        Me.ckAdvancedMode.MenuManager = Me.BarManager1
        Me.ckAdvancedMode.Name = "ckAdvancedMode"
        Me.ckAdvancedMode.Properties.Caption = "Advanced mode"
        Me.ckAdvancedMode.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.ckAdvancedMode.Properties.RadioGroupIndex = 0
        Me.ckAdvancedMode.Size = New System.Drawing.Size(111, 19)
        Me.ckAdvancedMode.TabIndex = 1
        Me.ckAdvancedMode.TabStop = False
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1806, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 894)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1806, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 894)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1806, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 894)
        '
        'ckStandardMode
        '
        Me.ckStandardMode.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "EditTemplateStandardMode", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckStandardMode.EditValue = True
        Me.ckStandardMode.Location = New System.Drawing.Point(3, 3)
        Me.ckStandardMode.MenuManager = Me.BarManager1
        Me.ckStandardMode.Name = "ckStandardMode"
        Me.ckStandardMode.Properties.Caption = "Standard mode"
        Me.ckStandardMode.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.ckStandardMode.Properties.RadioGroupIndex = 0
        Me.ckStandardMode.Size = New System.Drawing.Size(111, 19)
        Me.ckStandardMode.TabIndex = 0
        '
        'btnSetDefaultQuoteTemplate
        '
        Me.btnSetDefaultQuoteTemplate.Appearance.Options.UseTextOptions = True
        Me.btnSetDefaultQuoteTemplate.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnSetDefaultQuoteTemplate.Image = My.Resources.Resources.navInventory16
        Me.btnSetDefaultQuoteTemplate.Location = New System.Drawing.Point(14, 92)
        Me.btnSetDefaultQuoteTemplate.Name = "btnSetDefaultQuoteTemplate"
        Me.btnSetDefaultQuoteTemplate.Size = New System.Drawing.Size(115, 22)
        Me.btnSetDefaultQuoteTemplate.TabIndex = 5
        Me.btnSetDefaultQuoteTemplate.Text = "Set As Default.."
        Me.btnSetDefaultQuoteTemplate.Visible = False
        '
        'btnCreateDefaultTemplates
        '
        Me.btnCreateDefaultTemplates.Appearance.Options.UseTextOptions = True
        Me.btnCreateDefaultTemplates.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnCreateDefaultTemplates.Image = My.Resources.Resources.navGeneralWebSettings16
        Me.btnCreateDefaultTemplates.Location = New System.Drawing.Point(13, 229)
        Me.btnCreateDefaultTemplates.Name = "btnCreateDefaultTemplates"
        Me.btnCreateDefaultTemplates.Size = New System.Drawing.Size(115, 39)
        Me.btnCreateDefaultTemplates.TabIndex = 4
        Me.btnCreateDefaultTemplates.Text = "Create default templates"
        Me.btnCreateDefaultTemplates.ToolTip = "Click here to create default Quote Email and Guest / Owner Booking Confirmation T" & _
    "emplates"
        '
        'btnSendToDistributionList
        '
        Me.btnSendToDistributionList.Appearance.Options.UseTextOptions = True
        Me.btnSendToDistributionList.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnSendToDistributionList.Enabled = False
        Me.btnSendToDistributionList.Image = My.Resources.Resources.comm_20px
        Me.btnSendToDistributionList.Location = New System.Drawing.Point(13, 174)
        Me.btnSendToDistributionList.Name = "btnSendToDistributionList"
        Me.btnSendToDistributionList.Size = New System.Drawing.Size(115, 34)
        Me.btnSendToDistributionList.TabIndex = 3
        Me.btnSendToDistributionList.Text = "Send to distribution list"
        '
        'btnPopupSendTestEmail
        '
        Me.btnPopupSendTestEmail.Appearance.Options.UseTextOptions = True
        Me.btnPopupSendTestEmail.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnPopupSendTestEmail.DropDownControl = Me.popupSendTestEmail
        Me.btnPopupSendTestEmail.Enabled = False
        Me.btnPopupSendTestEmail.Image = My.Resources.Resources.navEmail20
        Me.btnPopupSendTestEmail.Location = New System.Drawing.Point(13, 135)
        Me.btnPopupSendTestEmail.Name = "btnPopupSendTestEmail"
        Me.btnPopupSendTestEmail.ShowArrowButton = False
        Me.btnPopupSendTestEmail.Size = New System.Drawing.Size(115, 33)
        Me.btnPopupSendTestEmail.TabIndex = 2
        Me.btnPopupSendTestEmail.Text = "Send Test Email"
        '
        'popupSendTestEmail
        '
        Me.popupSendTestEmail.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupSendTestEmail.Controls.Add(Me.SimpleButton1)
        Me.popupSendTestEmail.Controls.Add(Me.txtTestEmail)
        Me.popupSendTestEmail.Controls.Add(Me.LabelControl2)
        Me.popupSendTestEmail.Controls.Add(Me.btnSendTestEmail)
        Me.popupSendTestEmail.Location = New System.Drawing.Point(726, 550)
        Me.popupSendTestEmail.Manager = Me.BarManager1
        Me.popupSendTestEmail.Name = "popupSendTestEmail"
        Me.popupSendTestEmail.Size = New System.Drawing.Size(337, 98)
        Me.popupSendTestEmail.TabIndex = 11
        Me.popupSendTestEmail.Visible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = My.Resources.Resources.navCancel16
        Me.SimpleButton1.Location = New System.Drawing.Point(176, 62)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(69, 21)
        Me.SimpleButton1.TabIndex = 3
        Me.SimpleButton1.Text = "Cancel"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(14, 16)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Send email to"
        '
        'btnSendTestEmail
        '
        Me.btnSendTestEmail.Image = My.Resources.Resources.navEmail20
        Me.btnSendTestEmail.Location = New System.Drawing.Point(251, 62)
        Me.btnSendTestEmail.Name = "btnSendTestEmail"
        Me.btnSendTestEmail.Size = New System.Drawing.Size(69, 21)
        Me.btnSendTestEmail.TabIndex = 0
        Me.btnSendTestEmail.Text = "Send"
        '
        'btnDeleteTemplate
        '
        Me.btnDeleteTemplate.Enabled = False
        Me.btnDeleteTemplate.Image = My.Resources.Resources.navCancel16
        Me.btnDeleteTemplate.Location = New System.Drawing.Point(14, 284)
        Me.btnDeleteTemplate.Name = "btnDeleteTemplate"
        Me.btnDeleteTemplate.Size = New System.Drawing.Size(115, 22)
        Me.btnDeleteTemplate.TabIndex = 1
        Me.btnDeleteTemplate.Text = "Delete Template"
        '
        'btnPopupAddTemplate
        '
        Me.btnPopupAddTemplate.DropDownControl = Me.popupAddTemplate
        Me.btnPopupAddTemplate.Image = My.Resources.Resources.navEmailTemplate16
        Me.btnPopupAddTemplate.Location = New System.Drawing.Point(14, 9)
        Me.btnPopupAddTemplate.Name = "btnPopupAddTemplate"
        Me.btnPopupAddTemplate.ShowArrowButton = False
        Me.btnPopupAddTemplate.Size = New System.Drawing.Size(115, 22)
        Me.btnPopupAddTemplate.TabIndex = 0
        Me.btnPopupAddTemplate.Text = "New Template"
        '
        'popupAddTemplate
        '
        Me.popupAddTemplate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupAddTemplate.Controls.Add(Me.btnCancelNewTemplate)
        Me.popupAddTemplate.Controls.Add(Me.txtNewTemplateDescription)
        Me.popupAddTemplate.Controls.Add(Me.LabelControl1)
        Me.popupAddTemplate.Controls.Add(Me.btnAddTemplate)
        Me.popupAddTemplate.Location = New System.Drawing.Point(726, 431)
        Me.popupAddTemplate.Manager = Me.BarManager1
        Me.popupAddTemplate.Name = "popupAddTemplate"
        Me.popupAddTemplate.Size = New System.Drawing.Size(337, 98)
        Me.popupAddTemplate.TabIndex = 9
        Me.popupAddTemplate.Visible = False
        '
        'btnCancelNewTemplate
        '
        Me.btnCancelNewTemplate.Image = My.Resources.Resources.navCancel16
        Me.btnCancelNewTemplate.Location = New System.Drawing.Point(176, 62)
        Me.btnCancelNewTemplate.Name = "btnCancelNewTemplate"
        Me.btnCancelNewTemplate.Size = New System.Drawing.Size(69, 21)
        Me.btnCancelNewTemplate.TabIndex = 3
        Me.btnCancelNewTemplate.Text = "Cancel"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Template Description"
        '
        'btnAddTemplate
        '
        Me.btnAddTemplate.Image = My.Resources.Resources.navEmailTemplate16
        Me.btnAddTemplate.Location = New System.Drawing.Point(251, 62)
        Me.btnAddTemplate.Name = "btnAddTemplate"
        Me.btnAddTemplate.Size = New System.Drawing.Size(69, 21)
        Me.btnAddTemplate.TabIndex = 0
        Me.btnAddTemplate.Text = "Add"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.BSTemplates
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.gleTemplateCategory})
        Me.GridControl1.Size = New System.Drawing.Size(547, 894)
        Me.GridControl1.TabIndex = 6
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTemplateName, Me.GridColumn1, Me.colTemplateCategory, Me.colDefault})
        StyleFormatCondition1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition1.Appearance.Options.UseFont = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.colDefault
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = 1
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDownFocused
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colTemplateName
        '
        Me.colTemplateName.Caption = "Description"
        Me.colTemplateName.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colTemplateName.FieldName = "TemplateName"
        Me.colTemplateName.Name = "colTemplateName"
        Me.colTemplateName.Visible = True
        Me.colTemplateName.VisibleIndex = 0
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaxLength = 150
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Email Subject"
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn1.FieldName = "Subject"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        '
        'TableLayoutRibbonPage1
        '
        Me.TableLayoutRibbonPage1.Name = "TableLayoutRibbonPage1"
        '
        'TableAlignmentRibbonPageGroup1
        '
        Me.TableAlignmentRibbonPageGroup1.Name = "TableAlignmentRibbonPageGroup1"
        Me.TableAlignmentRibbonPageGroup1.Text = ""
        '
        'TableCellSizeRibbonPageGroup1
        '
        Me.TableCellSizeRibbonPageGroup1.Name = "TableCellSizeRibbonPageGroup1"
        Me.TableCellSizeRibbonPageGroup1.Text = ""
        '
        'TableMergeRibbonPageGroup1
        '
        Me.TableMergeRibbonPageGroup1.Name = "TableMergeRibbonPageGroup1"
        Me.TableMergeRibbonPageGroup1.Text = ""
        '
        'TableRowsAndColumnsRibbonPageGroup1
        '
        Me.TableRowsAndColumnsRibbonPageGroup1.Name = "TableRowsAndColumnsRibbonPageGroup1"
        Me.TableRowsAndColumnsRibbonPageGroup1.Text = ""
        '
        'TableTableRibbonPageGroup1
        '
        Me.TableTableRibbonPageGroup1.Name = "TableTableRibbonPageGroup1"
        Me.TableTableRibbonPageGroup1.Text = ""
        '
        'TableDesignRibbonPage1
        '
        Me.TableDesignRibbonPage1.Name = "TableDesignRibbonPage1"
        '
        'TableDrawBordersRibbonPageGroup1
        '
        Me.TableDrawBordersRibbonPageGroup1.Name = "TableDrawBordersRibbonPageGroup1"
        Me.TableDrawBordersRibbonPageGroup1.Text = ""
        '
        'TableStylesRibbonPageGroup1
        '
        Me.TableStylesRibbonPageGroup1.Name = "TableStylesRibbonPageGroup1"
        Me.TableStylesRibbonPageGroup1.Text = ""
        '
        'panelNewsLettersTemplates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.popupEditMode)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.popupSendTestEmail)
        Me.Controls.Add(Me.popupAddTemplate)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "panelNewsLettersTemplates"
        Me.Size = New System.Drawing.Size(1806, 894)
        CType(Me.gleTemplateCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTestEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewTemplateDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.popupEditMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupEditMode.ResumeLayout(False)
        CType(Me.ckAdvancedMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStandardMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupSendTestEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupSendTestEmail.ResumeLayout(False)
        Me.popupSendTestEmail.PerformLayout()
        CType(Me.popupAddTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupAddTemplate.ResumeLayout(False)
        Me.popupAddTemplate.PerformLayout()
        CType(Me.BSTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BSTemplates As System.Windows.Forms.BindingSource
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTemplateName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPopupAddTemplate As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popupAddTemplate As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents btnCancelNewTemplate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNewTemplateDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAddTemplate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDeleteTemplate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colTemplateCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gleTemplateCategory As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPopupSendTestEmail As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popupSendTestEmail As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtTestEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSendTestEmail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSendToDistributionList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCreateDefaultTemplates As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSetDefaultQuoteTemplate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colDefault As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TableLayoutRibbonPage1 As DevExpress.XtraRichEdit.UI.TableLayoutRibbonPage
    Friend WithEvents TableAlignmentRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableAlignmentRibbonPageGroup
    Friend WithEvents TableCellSizeRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableCellSizeRibbonPageGroup
    Friend WithEvents TableMergeRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableMergeRibbonPageGroup
    Friend WithEvents TableRowsAndColumnsRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableRowsAndColumnsRibbonPageGroup
    Friend WithEvents TableTableRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableTableRibbonPageGroup
    Friend WithEvents TableDesignRibbonPage1 As DevExpress.XtraRichEdit.UI.TableDesignRibbonPage
    Friend WithEvents TableDrawBordersRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableDrawBordersRibbonPageGroup
    Friend WithEvents TableStylesRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.TableStylesRibbonPageGroup
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnEdit As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popupEditMode As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents btnDropDownEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ckAdvancedMode As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckStandardMode As DevExpress.XtraEditors.CheckEdit
End Class
