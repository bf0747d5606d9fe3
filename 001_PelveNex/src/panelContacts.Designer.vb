<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelContacts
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem3 = New DevExpress.Utils.ToolTipItem()
        Me.pnlControls = New DevExpress.XtraEditors.PanelControl()
        Me.GridContacts = New DevExpress.XtraGrid.GridControl()
        Me.BSContacts = New System.Windows.Forms.BindingSource(Me.components)
        Me.CardView1 = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit35 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colLastName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCompanyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FileAs = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtFileAs = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colStaffMember = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ckBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colJobTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmailAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.t75 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colEmailAddress2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWebsite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt75 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.colTelephone1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTelephone2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AllowPayments = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ckBookingAgent = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colCheckPayable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.colCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CategoryList = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SubCategoryList = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.includeindirectory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMemberPassword = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txt20 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.txtCredits = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.pnlContactsToolBar = New DevExpress.XtraEditors.PanelControl()
        Me.pnlFilter = New DevExpress.XtraEditors.PanelControl()
        Me.btnCollapseExpand = New DevExpress.XtraEditors.SimpleButton()
        Me.txtFilterText = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.dropAddContact = New DevExpress.XtraEditors.DropDownButton()
        Me.popupAddContact = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.txtTelephone = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmailAddress = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCompanyName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit()
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.cmbTitle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancelAddContact = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddContact = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteContact = New DevExpress.XtraEditors.SimpleButton()
        Me.mnuPopup = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.colShowAddressInPortal = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        CType(Me.GridContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFileAs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBookingAgent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubCategoryList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCredits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlContactsToolBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlContactsToolBar.SuspendLayout()
        CType(Me.pnlFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFilter.SuspendLayout()
        CType(Me.txtFilterText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.popupAddContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupAddContact.SuspendLayout()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompanyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlControls
        '
        Me.pnlControls.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlControls.Controls.Add(Me.GridContacts)
        Me.pnlControls.Controls.Add(Me.pnlContactsToolBar)
        Me.pnlControls.Location = New System.Drawing.Point(0, 0)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(990, 596)
        Me.pnlControls.TabIndex = 0
        '
        'GridContacts
        '
        Me.GridContacts.DataSource = Me.BSContacts
        Me.GridContacts.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.GridContacts.EmbeddedNavigator.Buttons.CancelEdit.Enabled = False
        Me.GridContacts.EmbeddedNavigator.Buttons.Edit.Enabled = False
        Me.GridContacts.EmbeddedNavigator.Buttons.EndEdit.Enabled = False
        Me.GridContacts.EmbeddedNavigator.Buttons.First.Enabled = False
        Me.GridContacts.EmbeddedNavigator.Buttons.Last.Enabled = False
        Me.GridContacts.EmbeddedNavigator.Buttons.Next.Enabled = False
        Me.GridContacts.EmbeddedNavigator.Buttons.NextPage.Enabled = False
        Me.GridContacts.EmbeddedNavigator.Buttons.Prev.Enabled = False
        Me.GridContacts.EmbeddedNavigator.Buttons.PrevPage.Enabled = False
        Me.GridContacts.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
        Me.GridContacts.Location = New System.Drawing.Point(0, 0)
        Me.GridContacts.MainView = Me.CardView1
        Me.GridContacts.Name = "GridContacts"
        Me.GridContacts.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CategoryList, Me.SubCategoryList, Me.RepositoryItemComboBox1, Me.RepositoryItemTextEdit35, Me.txt75, Me.RepositoryItemMemoExEdit1, Me.txtFileAs, Me.ckBox1, Me.ckBookingAgent, Me.txt20, Me.txtCredits, Me.t75})
        Me.GridContacts.Size = New System.Drawing.Size(990, 561)
        Me.GridContacts.TabIndex = 0
        Me.GridContacts.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CardView1})
        '
        'BSContacts
        '
        '
        'CardView1
        '
        Me.CardView1.Appearance.FocusedCardCaption.BackColor = System.Drawing.Color.Red
        Me.CardView1.Appearance.FocusedCardCaption.Options.UseBackColor = True
        Me.CardView1.Appearance.SelectedCardCaption.BackColor = System.Drawing.Color.Red
        Me.CardView1.Appearance.SelectedCardCaption.Options.UseBackColor = True
        Me.CardView1.CardCaptionFormat = "{6}"
        Me.CardView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colTitle, Me.colFirstName, Me.colLastName, Me.colCompanyName, Me.FileAs, Me.colStaffMember, Me.colJobTitle, Me.colEmailAddress, Me.colEmailAddress2, Me.colWebsite, Me.colTelephone1, Me.colTelephone2, Me.colFax, Me.AllowPayments, Me.GridColumn1, Me.colCheckPayable, Me.colAddress, Me.colCategory, Me.colSubCategory, Me.colNotes, Me.includeindirectory, Me.colMemberPassword, Me.colShowAddressInPortal})
        Me.CardView1.FocusedCardTopFieldIndex = 0
        Me.CardView1.GridControl = Me.GridContacts
        Me.CardView1.Name = "CardView1"
        Me.CardView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.CardView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.CardView1.OptionsBehavior.AutoFocusNewCard = True
        Me.CardView1.OptionsBehavior.UseTabKey = True
        Me.CardView1.OptionsView.AnimationType = DevExpress.XtraGrid.Views.Base.GridAnimationType.AnimateAllContent
        Me.CardView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.CardView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        Me.CardView1.ViewCaption = "Your Contacts"
        '
        'colID
        '
        Me.colID.Caption = "Contact ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowEdit = False
        Me.colID.OptionsColumn.AllowFocus = False
        Me.colID.Visible = True
        Me.colID.VisibleIndex = 0
        '
        'colTitle
        '
        Me.colTitle.Caption = "Title"
        Me.colTitle.ColumnEdit = Me.RepositoryItemComboBox1
        Me.colTitle.FieldName = "Title"
        Me.colTitle.Name = "colTitle"
        Me.colTitle.Visible = True
        Me.colTitle.VisibleIndex = 1
        Me.colTitle.Width = 169
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"-", "Dr", "Miss", "Mr", "Mrs", "Ms"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        Me.RepositoryItemComboBox1.NullValuePrompt = "Title"
        Me.RepositoryItemComboBox1.Sorted = True
        Me.RepositoryItemComboBox1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.RepositoryItemComboBox1.ValidateOnEnterKey = True
        '
        'colFirstName
        '
        Me.colFirstName.Caption = "First Name"
        Me.colFirstName.ColumnEdit = Me.RepositoryItemTextEdit35
        Me.colFirstName.FieldName = "FirstName"
        Me.colFirstName.Name = "colFirstName"
        Me.colFirstName.Visible = True
        Me.colFirstName.VisibleIndex = 2
        Me.colFirstName.Width = 156
        '
        'RepositoryItemTextEdit35
        '
        Me.RepositoryItemTextEdit35.AutoHeight = False
        Me.RepositoryItemTextEdit35.MaxLength = 35
        Me.RepositoryItemTextEdit35.Name = "RepositoryItemTextEdit35"
        '
        'colLastName
        '
        Me.colLastName.Caption = "Last Name"
        Me.colLastName.ColumnEdit = Me.RepositoryItemTextEdit35
        Me.colLastName.FieldName = "LastName"
        Me.colLastName.Name = "colLastName"
        Me.colLastName.Visible = True
        Me.colLastName.VisibleIndex = 3
        Me.colLastName.Width = 121
        '
        'colCompanyName
        '
        Me.colCompanyName.Caption = "Company"
        Me.colCompanyName.ColumnEdit = Me.RepositoryItemTextEdit35
        Me.colCompanyName.FieldName = "CompanyName"
        Me.colCompanyName.Name = "colCompanyName"
        Me.colCompanyName.Visible = True
        Me.colCompanyName.VisibleIndex = 4
        Me.colCompanyName.Width = 163
        '
        'FileAs
        '
        Me.FileAs.Caption = "File As"
        Me.FileAs.ColumnEdit = Me.txtFileAs
        Me.FileAs.FieldName = "FileAs"
        Me.FileAs.Name = "FileAs"
        Me.FileAs.Visible = True
        Me.FileAs.VisibleIndex = 5
        '
        'txtFileAs
        '
        Me.txtFileAs.AutoHeight = False
        Me.txtFileAs.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "Format", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Format", Nothing, Nothing, False)})
        Me.txtFileAs.MaxLength = 50
        Me.txtFileAs.Name = "txtFileAs"
        '
        'colStaffMember
        '
        Me.colStaffMember.Caption = "Staff member?"
        Me.colStaffMember.ColumnEdit = Me.ckBox1
        Me.colStaffMember.FieldName = "StaffMember"
        Me.colStaffMember.Name = "colStaffMember"
        Me.colStaffMember.Visible = True
        Me.colStaffMember.VisibleIndex = 6
        '
        'ckBox1
        '
        Me.ckBox1.AutoHeight = False
        Me.ckBox1.Caption = "Check"
        Me.ckBox1.Name = "ckBox1"
        Me.ckBox1.ValueChecked = -1
        Me.ckBox1.ValueUnchecked = 0
        '
        'colJobTitle
        '
        Me.colJobTitle.Caption = "Job Title"
        Me.colJobTitle.ColumnEdit = Me.RepositoryItemTextEdit35
        Me.colJobTitle.FieldName = "JobTitle"
        Me.colJobTitle.Name = "colJobTitle"
        Me.colJobTitle.Visible = True
        Me.colJobTitle.VisibleIndex = 7
        '
        'colEmailAddress
        '
        Me.colEmailAddress.Caption = "Email"
        Me.colEmailAddress.ColumnEdit = Me.t75
        Me.colEmailAddress.FieldName = "EmailAddress"
        Me.colEmailAddress.Name = "colEmailAddress"
        Me.colEmailAddress.Visible = True
        Me.colEmailAddress.VisibleIndex = 8
        Me.colEmailAddress.Width = 80
        '
        't75
        '
        Me.t75.AutoHeight = False
        Me.t75.MaxLength = 75
        Me.t75.Name = "t75"
        '
        'colEmailAddress2
        '
        Me.colEmailAddress2.Caption = "Email 2"
        Me.colEmailAddress2.ColumnEdit = Me.t75
        Me.colEmailAddress2.FieldName = "EmailAddress2"
        Me.colEmailAddress2.Name = "colEmailAddress2"
        Me.colEmailAddress2.Visible = True
        Me.colEmailAddress2.VisibleIndex = 9
        '
        'colWebsite
        '
        Me.colWebsite.Caption = "Website"
        Me.colWebsite.ColumnEdit = Me.txt75
        Me.colWebsite.FieldName = "Website"
        Me.colWebsite.Name = "colWebsite"
        Me.colWebsite.ToolTip = "Double-click to open website"
        Me.colWebsite.Visible = True
        Me.colWebsite.VisibleIndex = 10
        '
        'txt75
        '
        Me.txt75.AutoHeight = False
        Me.txt75.MaxLength = 75
        Me.txt75.Name = "txt75"
        Me.txt75.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'colTelephone1
        '
        Me.colTelephone1.Caption = "Telephone 1"
        Me.colTelephone1.ColumnEdit = Me.RepositoryItemTextEdit35
        Me.colTelephone1.FieldName = "Telephone1"
        Me.colTelephone1.Name = "colTelephone1"
        Me.colTelephone1.Visible = True
        Me.colTelephone1.VisibleIndex = 11
        Me.colTelephone1.Width = 220
        '
        'colTelephone2
        '
        Me.colTelephone2.Caption = "Telephone 2"
        Me.colTelephone2.ColumnEdit = Me.RepositoryItemTextEdit35
        Me.colTelephone2.FieldName = "Telephone2"
        Me.colTelephone2.Name = "colTelephone2"
        '
        'colFax
        '
        Me.colFax.Caption = "Fax"
        Me.colFax.ColumnEdit = Me.RepositoryItemTextEdit35
        Me.colFax.FieldName = "Fax"
        Me.colFax.Name = "colFax"
        Me.colFax.Visible = True
        Me.colFax.VisibleIndex = 12
        '
        'AllowPayments
        '
        Me.AllowPayments.Caption = "Show as Vendor?"
        Me.AllowPayments.ColumnEdit = Me.ckBox1
        Me.AllowPayments.FieldName = "AllowPayments"
        Me.AllowPayments.Name = "AllowPayments"
        Me.AllowPayments.Visible = True
        Me.AllowPayments.VisibleIndex = 13
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Booking Agent?"
        Me.GridColumn1.ColumnEdit = Me.ckBookingAgent
        Me.GridColumn1.FieldName = "BookingAgent"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 17
        '
        'ckBookingAgent
        '
        Me.ckBookingAgent.AutoHeight = False
        Me.ckBookingAgent.Caption = "Check"
        Me.ckBookingAgent.Name = "ckBookingAgent"
        '
        'colCheckPayable
        '
        Me.colCheckPayable.Caption = "Check Payable To"
        Me.colCheckPayable.ColumnEdit = Me.txt75
        Me.colCheckPayable.FieldName = "CheckPayableTo"
        Me.colCheckPayable.Name = "colCheckPayable"
        Me.colCheckPayable.Visible = True
        Me.colCheckPayable.VisibleIndex = 14
        '
        'colAddress
        '
        Me.colAddress.Caption = "Address"
        Me.colAddress.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.colAddress.FieldName = "Address"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Visible = True
        Me.colAddress.VisibleIndex = 19
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'colCategory
        '
        Me.colCategory.Caption = "Category"
        Me.colCategory.ColumnEdit = Me.CategoryList
        Me.colCategory.FieldName = "Category"
        Me.colCategory.Name = "colCategory"
        Me.colCategory.Visible = True
        Me.colCategory.VisibleIndex = 15
        Me.colCategory.Width = 220
        '
        'CategoryList
        '
        Me.CategoryList.AutoHeight = False
        Me.CategoryList.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CategoryList.DisplayMember = "CategoryName"
        Me.CategoryList.Name = "CategoryList"
        Me.CategoryList.NullText = ""
        Me.CategoryList.ValueMember = "ID"
        Me.CategoryList.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.EnableAppearanceOddRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowIndicator = False
        Me.RepositoryItemGridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Category"
        Me.GridColumn2.FieldName = "CategoryName"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'colSubCategory
        '
        Me.colSubCategory.Caption = "Sub Category"
        Me.colSubCategory.ColumnEdit = Me.SubCategoryList
        Me.colSubCategory.FieldName = "Subcategory"
        Me.colSubCategory.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colSubCategory.Name = "colSubCategory"
        Me.colSubCategory.Visible = True
        Me.colSubCategory.VisibleIndex = 16
        Me.colSubCategory.Width = 220
        '
        'SubCategoryList
        '
        Me.SubCategoryList.AutoHeight = False
        Me.SubCategoryList.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.SubCategoryList.DisplayMember = "SubCategoryName"
        Me.SubCategoryList.Name = "SubCategoryList"
        Me.SubCategoryList.NullText = ""
        Me.SubCategoryList.ValueMember = "ID"
        Me.SubCategoryList.View = Me.RepositoryItemGridLookUpEdit2View
        '
        'RepositoryItemGridLookUpEdit2View
        '
        Me.RepositoryItemGridLookUpEdit2View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3})
        Me.RepositoryItemGridLookUpEdit2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit2View.Name = "RepositoryItemGridLookUpEdit2View"
        Me.RepositoryItemGridLookUpEdit2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit2View.OptionsView.EnableAppearanceEvenRow = True
        Me.RepositoryItemGridLookUpEdit2View.OptionsView.EnableAppearanceOddRow = True
        Me.RepositoryItemGridLookUpEdit2View.OptionsView.ShowColumnHeaders = False
        Me.RepositoryItemGridLookUpEdit2View.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.RepositoryItemGridLookUpEdit2View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit2View.OptionsView.ShowIndicator = False
        Me.RepositoryItemGridLookUpEdit2View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn3, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Sub Category"
        Me.GridColumn3.FieldName = "SubCategoryName"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'colNotes
        '
        Me.colNotes.Caption = "Notes"
        Me.colNotes.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.colNotes.FieldName = "Notes"
        Me.colNotes.Name = "colNotes"
        Me.colNotes.Visible = True
        Me.colNotes.VisibleIndex = 18
        '
        'includeindirectory
        '
        Me.includeindirectory.Caption = "Directory Inclusion?"
        Me.includeindirectory.ColumnEdit = Me.ckBox1
        Me.includeindirectory.FieldName = "IncludeInDirectory"
        Me.includeindirectory.Name = "includeindirectory"
        Me.includeindirectory.ToolTip = "Clicking this will make this contact in the public directory"
        '
        'colMemberPassword
        '
        Me.colMemberPassword.Caption = "Portal Password"
        Me.colMemberPassword.ColumnEdit = Me.txt20
        Me.colMemberPassword.FieldName = "MemberPassword"
        Me.colMemberPassword.Name = "colMemberPassword"
        Me.colMemberPassword.ToolTip = "Service Portal password. Leave blank to disable access to the Service Portal for " & _
    "this contact"
        Me.colMemberPassword.Visible = True
        Me.colMemberPassword.VisibleIndex = 20
        '
        'txt20
        '
        Me.txt20.AutoHeight = False
        Me.txt20.MaxLength = 20
        Me.txt20.Name = "txt20"
        '
        'txtCredits
        '
        Me.txtCredits.AutoHeight = False
        Me.txtCredits.DisplayFormat.FormatString = "#"
        Me.txtCredits.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCredits.Name = "txtCredits"
        '
        'pnlContactsToolBar
        '
        Me.pnlContactsToolBar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlContactsToolBar.Controls.Add(Me.pnlFilter)
        Me.pnlContactsToolBar.Controls.Add(Me.PanelControl1)
        Me.pnlContactsToolBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlContactsToolBar.Location = New System.Drawing.Point(0, 561)
        Me.pnlContactsToolBar.Name = "pnlContactsToolBar"
        Me.pnlContactsToolBar.Size = New System.Drawing.Size(990, 35)
        Me.pnlContactsToolBar.TabIndex = 2
        '
        'pnlFilter
        '
        Me.pnlFilter.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlFilter.Controls.Add(Me.btnCollapseExpand)
        Me.pnlFilter.Controls.Add(Me.txtFilterText)
        Me.pnlFilter.Controls.Add(Me.LabelControl2)
        Me.pnlFilter.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlFilter.Location = New System.Drawing.Point(235, 0)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(238, 35)
        Me.pnlFilter.TabIndex = 0
        '
        'btnCollapseExpand
        '
        Me.btnCollapseExpand.Location = New System.Drawing.Point(161, 7)
        Me.btnCollapseExpand.Name = "btnCollapseExpand"
        Me.btnCollapseExpand.Size = New System.Drawing.Size(76, 22)
        ToolTipTitleItem1.Text = "Collaspe or Expand All"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click here to toggle between all contacts being expanded or all contacts being co" & _
    "llapsed."
        SuperToolTip2.Items.Add(ToolTipTitleItem1)
        SuperToolTip2.Items.Add(ToolTipItem3)
        Me.btnCollapseExpand.SuperTip = SuperToolTip2
        Me.btnCollapseExpand.TabIndex = 3
        Me.btnCollapseExpand.Text = "Expand All"
        '
        'txtFilterText
        '
        Me.txtFilterText.Location = New System.Drawing.Point(42, 8)
        Me.txtFilterText.Name = "txtFilterText"
        Me.txtFilterText.Size = New System.Drawing.Size(110, 20)
        Me.txtFilterText.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(8, 11)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Filter:"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.dropAddContact)
        Me.PanelControl1.Controls.Add(Me.btnDeleteContact)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(235, 35)
        Me.PanelControl1.TabIndex = 2
        '
        'dropAddContact
        '
        Me.dropAddContact.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.dropAddContact.DropDownControl = Me.popupAddContact
        Me.dropAddContact.Image = My.Resources.Resources.NavCreateUser16
        Me.dropAddContact.Location = New System.Drawing.Point(114, 6)
        Me.dropAddContact.MenuManager = Me.BarManager1
        Me.dropAddContact.Name = "dropAddContact"
        Me.dropAddContact.Size = New System.Drawing.Size(115, 25)
        Me.dropAddContact.TabIndex = 2
        Me.dropAddContact.Text = "Add Contact"
        '
        'popupAddContact
        '
        Me.popupAddContact.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupAddContact.Controls.Add(Me.txtTelephone)
        Me.popupAddContact.Controls.Add(Me.LabelControl8)
        Me.popupAddContact.Controls.Add(Me.txtEmailAddress)
        Me.popupAddContact.Controls.Add(Me.LabelControl7)
        Me.popupAddContact.Controls.Add(Me.txtCompanyName)
        Me.popupAddContact.Controls.Add(Me.LabelControl6)
        Me.popupAddContact.Controls.Add(Me.txtLastName)
        Me.popupAddContact.Controls.Add(Me.txtFirstName)
        Me.popupAddContact.Controls.Add(Me.cmbTitle)
        Me.popupAddContact.Controls.Add(Me.LabelControl5)
        Me.popupAddContact.Controls.Add(Me.LabelControl4)
        Me.popupAddContact.Controls.Add(Me.LabelControl3)
        Me.popupAddContact.Controls.Add(Me.btnCancelAddContact)
        Me.popupAddContact.Controls.Add(Me.btnAddContact)
        Me.popupAddContact.Location = New System.Drawing.Point(113, 602)
        Me.popupAddContact.Manager = Me.BarManager1
        Me.popupAddContact.Name = "popupAddContact"
        Me.popupAddContact.Size = New System.Drawing.Size(347, 155)
        Me.popupAddContact.TabIndex = 0
        Me.popupAddContact.Visible = False
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(16, 122)
        Me.txtTelephone.MenuManager = Me.BarManager1
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Properties.MaxLength = 20
        Me.txtTelephone.Size = New System.Drawing.Size(160, 20)
        Me.txtTelephone.TabIndex = 5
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1266, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 816)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1266, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 816)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1266, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 816)
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(16, 103)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl8.TabIndex = 12
        Me.LabelControl8.Text = "Telephone"
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(182, 77)
        Me.txtEmailAddress.MenuManager = Me.BarManager1
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Properties.MaxLength = 75
        Me.txtEmailAddress.Size = New System.Drawing.Size(151, 20)
        Me.txtEmailAddress.TabIndex = 4
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(182, 58)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl7.TabIndex = 10
        Me.LabelControl7.Text = "Email Address"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(16, 77)
        Me.txtCompanyName.MenuManager = Me.BarManager1
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Properties.MaxLength = 30
        Me.txtCompanyName.Size = New System.Drawing.Size(160, 20)
        Me.txtCompanyName.TabIndex = 3
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(16, 58)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "Company Name"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(182, 32)
        Me.txtLastName.MenuManager = Me.BarManager1
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Properties.MaxLength = 20
        Me.txtLastName.Size = New System.Drawing.Size(104, 20)
        Me.txtLastName.TabIndex = 2
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(72, 32)
        Me.txtFirstName.MenuManager = Me.BarManager1
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Properties.MaxLength = 20
        Me.txtFirstName.Size = New System.Drawing.Size(104, 20)
        Me.txtFirstName.TabIndex = 1
        '
        'cmbTitle
        '
        Me.cmbTitle.Location = New System.Drawing.Point(17, 32)
        Me.cmbTitle.MenuManager = Me.BarManager1
        Me.cmbTitle.Name = "cmbTitle"
        Me.cmbTitle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbTitle.Properties.Items.AddRange(New Object() {"-", "Dr", "Miss", "Mr", "Mrs", "Ms"})
        Me.cmbTitle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbTitle.Size = New System.Drawing.Size(49, 20)
        Me.cmbTitle.TabIndex = 0
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(17, 13)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "Title"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(182, 13)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Last name"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(72, 13)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "First name"
        '
        'btnCancelAddContact
        '
        Me.btnCancelAddContact.Image = My.Resources.Resources.navCancel16
        Me.btnCancelAddContact.Location = New System.Drawing.Point(201, 116)
        Me.btnCancelAddContact.Name = "btnCancelAddContact"
        Me.btnCancelAddContact.Size = New System.Drawing.Size(63, 26)
        Me.btnCancelAddContact.TabIndex = 6
        Me.btnCancelAddContact.Text = "Cancel"
        '
        'btnAddContact
        '
        Me.btnAddContact.Image = My.Resources.Resources.NavCreateUser16
        Me.btnAddContact.Location = New System.Drawing.Point(270, 116)
        Me.btnAddContact.Name = "btnAddContact"
        Me.btnAddContact.Size = New System.Drawing.Size(63, 26)
        Me.btnAddContact.TabIndex = 7
        Me.btnAddContact.Text = "Add"
        '
        'btnDeleteContact
        '
        Me.btnDeleteContact.Image = My.Resources.Resources.navDeleteContact16
        Me.btnDeleteContact.Location = New System.Drawing.Point(3, 6)
        Me.btnDeleteContact.Name = "btnDeleteContact"
        Me.btnDeleteContact.Size = New System.Drawing.Size(108, 25)
        Me.btnDeleteContact.TabIndex = 1
        Me.btnDeleteContact.Text = "Delete Contact"
        '
        'mnuPopup
        '
        Me.mnuPopup.Name = "mnuPopup"
        Me.mnuPopup.ShowImageMargin = False
        Me.mnuPopup.Size = New System.Drawing.Size(36, 4)
        '
        'colShowAddressInPortal
        '
        Me.colShowAddressInPortal.Caption = "Address in Portal?"
        Me.colShowAddressInPortal.ColumnEdit = Me.ckBookingAgent
        Me.colShowAddressInPortal.FieldName = "ShowAddressInPortal"
        Me.colShowAddressInPortal.Name = "colShowAddressInPortal"
        Me.colShowAddressInPortal.ToolTip = "Allow this contact to see the property address in the Service Portal?"
        Me.colShowAddressInPortal.Visible = True
        Me.colShowAddressInPortal.VisibleIndex = 21
        '
        'panelContacts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.popupAddContact)
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "panelContacts"
        Me.Size = New System.Drawing.Size(1266, 816)
        CType(Me.pnlControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        CType(Me.GridContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFileAs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckBookingAgent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubCategoryList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCredits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlContactsToolBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlContactsToolBar.ResumeLayout(False)
        CType(Me.pnlFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlFilter.PerformLayout()
        CType(Me.txtFilterText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.popupAddContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupAddContact.ResumeLayout(False)
        Me.popupAddContact.PerformLayout()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompanyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlControls As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridContacts As DevExpress.XtraGrid.GridControl
    Friend WithEvents CardView1 As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents colTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCompanyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJobTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmailAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWebsite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTelephone1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTelephone2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CategoryList As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SubCategoryList As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemTextEdit35 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents txt75 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents colNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents colAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlContactsToolBar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BSContacts As System.Windows.Forms.BindingSource
    Friend WithEvents pnlFilter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtFilterText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FileAs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtFileAs As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents mnuPopup As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnDeleteContact As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents includeindirectory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ckBox1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colCheckPayable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AllowPayments As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ckBookingAgent As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents dropAddContact As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents popupAddContact As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents btnAddContact As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelAddContact As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbTitle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTelephone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEmailAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompanyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCollapseExpand As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colStaffMember As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txt20 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colMemberPassword As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtCredits As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmailAddress2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents t75 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colShowAddressInPortal As DevExpress.XtraGrid.Columns.GridColumn

End Class
