Partial Class panelMCSpecificPropertyDetails
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panelMCSpecificPropertyDetails))
        Dim SuperToolTip146 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem721 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem721 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip147 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem722 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem722 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip148 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem723 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem723 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip149 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem724 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem724 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip150 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem725 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem725 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip151 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem726 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem726 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip152 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem727 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem727 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip153 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem728 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem728 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.TabMCPropertyDetails = New DevExpress.XtraTab.XtraTabControl()
        Me.tabSecureDetails = New DevExpress.XtraTab.XtraTabPage()
        Me.GridSecureDetails = New DevExpress.XtraGrid.GridControl()
        Me.BSSecurePropertyDetails = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewSecureDetails = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LookupEditCategories = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit125 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colAccountReference = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LookupEditContacts = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFileAs = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPropertyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnDeselectAsDefault = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSetDefaultAccountNumber = New DevExpress.XtraEditors.SimpleButton()
        Me.lblDefaultAccount = New DevExpress.XtraEditors.LabelControl()
        Me.btnViewContact = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnDeleteItem = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.grpOtherCodes = New DevExpress.XtraEditors.GroupControl()
        Me.txtWiFiName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtWiFiCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAC = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGC = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.grpLockboxCodes = New DevExpress.XtraEditors.GroupControl()
        Me.txtBLBC = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPLBC = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMLBC = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCLBC = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLBC = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtMC = New DevExpress.XtraEditors.MRUEdit()
        Me.dtDatePropertyAdded = New DevExpress.XtraEditors.DateEdit()
        Me.txtMCCommission = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPropertyComments = New DevExpress.XtraEditors.MemoEdit()
        Me.ckAcceptCRSDirectAgentBookings = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSalesTaxAccount = New DevExpress.XtraEditors.TextEdit()
        Me.txtTouristTaxAccount = New DevExpress.XtraEditors.TextEdit()
        Me.glePropertyClass = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.BSPropertyClass = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ckAcceptCylavioBookings = New DevExpress.XtraEditors.CheckEdit()
        Me.gleCommunity = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.BSCommunities = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ckForceClean = New DevExpress.XtraEditors.CheckEdit()
        Me.txtBedroomConfiguration = New DevExpress.XtraEditors.TextEdit()
        Me.txtMCOverRideEscrowAmount = New DevExpress.XtraEditors.TextEdit()
        Me.ckMCOverRideEscrow = New DevExpress.XtraEditors.CheckEdit()
        Me.ckAllowOwnerToEditPropertyDetails = New DevExpress.XtraEditors.CheckEdit()
        Me.ckIncludeOnWebsite = New DevExpress.XtraEditors.CheckEdit()
        Me.ckMCDoesTax = New DevExpress.XtraEditors.CheckEdit()
        Me.txtMC_CleaningFee = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemCommunity = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutEscrowAmount = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblMCCommission = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.pnlMC = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblCurrentProperty = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.BSPropertyDetails = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSLBC = New System.Windows.Forms.BindingSource(Me.components)
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.TabMCPropertyDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMCPropertyDetails.SuspendLayout()
        Me.tabSecureDetails.SuspendLayout()
        CType(Me.GridSecureDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSSecurePropertyDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSecureDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupEditCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit125, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupEditContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.grpOtherCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOtherCodes.SuspendLayout()
        CType(Me.txtWiFiName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWiFiCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLockboxCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLockboxCodes.SuspendLayout()
        CType(Me.txtBLBC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPLBC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMLBC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCLBC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLBC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGeneral.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDatePropertyAdded.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDatePropertyAdded.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMCCommission.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPropertyComments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAcceptCRSDirectAgentBookings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalesTaxAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTouristTaxAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.glePropertyClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSPropertyClass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAcceptCylavioBookings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleCommunity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSCommunities, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckForceClean.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBedroomConfiguration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMCOverRideEscrowAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckMCOverRideEscrow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAllowOwnerToEditPropertyDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckIncludeOnWebsite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckMCDoesTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMC_CleaningFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCommunity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutEscrowAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMCCommission, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.BSPropertyDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSLBC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabMCPropertyDetails
        '
        Me.TabMCPropertyDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMCPropertyDetails.Location = New System.Drawing.Point(0, 27)
        Me.TabMCPropertyDetails.Name = "TabMCPropertyDetails"
        Me.TabMCPropertyDetails.SelectedTabPage = Me.tabSecureDetails
        Me.TabMCPropertyDetails.Size = New System.Drawing.Size(1165, 710)
        Me.TabMCPropertyDetails.TabIndex = 1
        Me.TabMCPropertyDetails.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabSecureDetails, Me.tabGeneral})
        '
        'tabSecureDetails
        '
        Me.tabSecureDetails.Controls.Add(Me.GridSecureDetails)
        Me.tabSecureDetails.Controls.Add(Me.PanelControl2)
        Me.tabSecureDetails.Controls.Add(Me.PanelControl4)
        Me.tabSecureDetails.Image = My.Resources.Resources.navPadlock
        Me.tabSecureDetails.Name = "tabSecureDetails"
        Me.tabSecureDetails.Size = New System.Drawing.Size(1160, 681)
        Me.tabSecureDetails.Text = "Secure Details"
        '
        'GridSecureDetails
        '
        Me.GridSecureDetails.DataSource = Me.BSSecurePropertyDetails
        Me.GridSecureDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSecureDetails.Location = New System.Drawing.Point(0, 94)
        Me.GridSecureDetails.MainView = Me.GridViewSecureDetails
        Me.GridSecureDetails.Name = "GridSecureDetails"
        Me.GridSecureDetails.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit125, Me.LookupEditContacts, Me.RepositoryItemButtonEdit1, Me.LookupEditCategories, Me.RepositoryItemCheckEdit1})
        Me.GridSecureDetails.Size = New System.Drawing.Size(1160, 537)
        Me.GridSecureDetails.TabIndex = 11
        Me.GridSecureDetails.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSecureDetails})
        '
        'BSSecurePropertyDetails
        '
        '
        'GridViewSecureDetails
        '
        Me.GridViewSecureDetails.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCategory, Me.colItem, Me.colAccountReference, Me.colContactID, Me.colFileAs, Me.colID, Me.colPropertyID, Me.GridColumn3})
        Me.GridViewSecureDetails.GridControl = Me.GridSecureDetails
        Me.GridViewSecureDetails.GroupCount = 1
        Me.GridViewSecureDetails.Name = "GridViewSecureDetails"
        Me.GridViewSecureDetails.NewItemRowText = "Click here to add a new item"
        Me.GridViewSecureDetails.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewSecureDetails.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewSecureDetails.OptionsCustomization.AllowFilter = False
        Me.GridViewSecureDetails.OptionsMenu.EnableColumnMenu = False
        Me.GridViewSecureDetails.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridViewSecureDetails.OptionsView.ShowGroupedColumns = True
        Me.GridViewSecureDetails.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCategory, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colCategory
        '
        Me.colCategory.Caption = "Category"
        Me.colCategory.ColumnEdit = Me.LookupEditCategories
        Me.colCategory.FieldName = "CategoryID"
        Me.colCategory.Name = "colCategory"
        Me.colCategory.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colCategory.ToolTip = "Enter a category (these come from the Escrow categories you define within General" & _
            " Settings)"
        Me.colCategory.Visible = True
        Me.colCategory.VisibleIndex = 0
        Me.colCategory.Width = 227
        '
        'LookupEditCategories
        '
        Me.LookupEditCategories.AutoHeight = False
        Me.LookupEditCategories.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupEditCategories.DisplayMember = "Category"
        Me.LookupEditCategories.Name = "LookupEditCategories"
        Me.LookupEditCategories.NullText = "Select Category"
        Me.LookupEditCategories.ValueMember = "ID"
        Me.LookupEditCategories.View = Me.GridView1
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn5})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn5, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Category"
        Me.GridColumn5.FieldName = "Category"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        '
        'colItem
        '
        Me.colItem.Caption = "Item"
        Me.colItem.ColumnEdit = Me.RepositoryItemTextEdit125
        Me.colItem.FieldName = "Item"
        Me.colItem.Name = "colItem"
        Me.colItem.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colItem.ToolTip = "Enter item e.g. Gas Account or Alarm Code"
        Me.colItem.Visible = True
        Me.colItem.VisibleIndex = 1
        Me.colItem.Width = 227
        '
        'RepositoryItemTextEdit125
        '
        Me.RepositoryItemTextEdit125.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemTextEdit125.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RepositoryItemTextEdit125.AutoHeight = False
        Me.RepositoryItemTextEdit125.MaxLength = 125
        Me.RepositoryItemTextEdit125.Name = "RepositoryItemTextEdit125"
        '
        'colAccountReference
        '
        Me.colAccountReference.Caption = "Reference / Value"
        Me.colAccountReference.ColumnEdit = Me.RepositoryItemTextEdit125
        Me.colAccountReference.FieldName = "AccountReference"
        Me.colAccountReference.Name = "colAccountReference"
        Me.colAccountReference.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colAccountReference.ToolTip = "Enter value such as 'Gas account number' or the alarm code"
        Me.colAccountReference.Visible = True
        Me.colAccountReference.VisibleIndex = 2
        Me.colAccountReference.Width = 227
        '
        'colContactID
        '
        Me.colContactID.Caption = "Contact"
        Me.colContactID.ColumnEdit = Me.LookupEditContacts
        Me.colContactID.FieldName = "ContactID"
        Me.colContactID.Name = "colContactID"
        Me.colContactID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colContactID.ToolTip = "Select contact if applicable (this comes from your contacts list)"
        Me.colContactID.Visible = True
        Me.colContactID.VisibleIndex = 3
        Me.colContactID.Width = 227
        '
        'LookupEditContacts
        '
        Me.LookupEditContacts.AutoHeight = False
        Me.LookupEditContacts.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupEditContacts.DisplayMember = "FileAs"
        Me.LookupEditContacts.Name = "LookupEditContacts"
        Me.LookupEditContacts.NullText = "Select Contact"
        Me.LookupEditContacts.ValueMember = "ID"
        Me.LookupEditContacts.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.EnableAppearanceOddRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowAutoFilterRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowIndicator = False
        Me.RepositoryItemGridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn4, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Contact"
        Me.GridColumn4.FieldName = "FileAs"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        '
        'colFileAs
        '
        Me.colFileAs.FieldName = "FileAs"
        Me.colFileAs.Name = "colFileAs"
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colPropertyID
        '
        Me.colPropertyID.FieldName = "PropertyID"
        Me.colPropertyID.Name = "colPropertyID"
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "Default"
        Me.GridColumn3.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn3.FieldName = "DefaultAccount"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.OptionsColumn.FixedWidth = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 4
        Me.GridColumn3.Width = 70
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = -1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        Me.RepositoryItemButtonEdit1.NullText = "View Contact"
        Me.RepositoryItemButtonEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnDeselectAsDefault)
        Me.PanelControl2.Controls.Add(Me.btnSetDefaultAccountNumber)
        Me.PanelControl2.Controls.Add(Me.lblDefaultAccount)
        Me.PanelControl2.Controls.Add(Me.btnViewContact)
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Controls.Add(Me.btnDeleteItem)
        Me.PanelControl2.Controls.Add(Me.btnPrint)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 631)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1160, 50)
        Me.PanelControl2.TabIndex = 10
        '
        'btnDeselectAsDefault
        '
        Me.btnDeselectAsDefault.Location = New System.Drawing.Point(505, 13)
        Me.btnDeselectAsDefault.Name = "btnDeselectAsDefault"
        Me.btnDeselectAsDefault.Size = New System.Drawing.Size(78, 27)
        ToolTipTitleItem721.Text = "Clear Default Account"
        ToolTipItem721.LeftIndent = 6
        ToolTipItem721.Text = "Deselect this as the default account."
        SuperToolTip146.Items.Add(ToolTipTitleItem721)
        SuperToolTip146.Items.Add(ToolTipItem721)
        Me.btnDeselectAsDefault.SuperTip = SuperToolTip146
        Me.btnDeselectAsDefault.TabIndex = 7
        Me.btnDeselectAsDefault.Text = "Clear Default"
        '
        'btnSetDefaultAccountNumber
        '
        Me.btnSetDefaultAccountNumber.Location = New System.Drawing.Point(417, 13)
        Me.btnSetDefaultAccountNumber.Name = "btnSetDefaultAccountNumber"
        Me.btnSetDefaultAccountNumber.Size = New System.Drawing.Size(73, 27)
        ToolTipTitleItem722.Text = "Set Default Account"
        ToolTipItem722.LeftIndent = 6
        ToolTipItem722.Text = "This sets the selected item as the default account number to use for this propert" & _
            "y when processing a batch of invoices."
        SuperToolTip147.Items.Add(ToolTipTitleItem722)
        SuperToolTip147.Items.Add(ToolTipItem722)
        Me.btnSetDefaultAccountNumber.SuperTip = SuperToolTip147
        Me.btnSetDefaultAccountNumber.TabIndex = 6
        Me.btnSetDefaultAccountNumber.Text = "Set Default"
        '
        'lblDefaultAccount
        '
        Me.lblDefaultAccount.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblDefaultAccount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblDefaultAccount.Location = New System.Drawing.Point(230, 6)
        Me.lblDefaultAccount.Name = "lblDefaultAccount"
        Me.lblDefaultAccount.Size = New System.Drawing.Size(181, 41)
        Me.lblDefaultAccount.TabIndex = 5
        Me.lblDefaultAccount.Text = "Click here to make this the default account number for this Contact"
        '
        'btnViewContact
        '
        Me.btnViewContact.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnViewContact.Image = My.Resources.Resources.navUserAccount16
        Me.btnViewContact.Location = New System.Drawing.Point(108, 0)
        Me.btnViewContact.Name = "btnViewContact"
        Me.btnViewContact.Size = New System.Drawing.Size(97, 50)
        Me.btnViewContact.TabIndex = 3
        Me.btnViewContact.Text = "View Contact"
        Me.btnViewContact.ToolTip = "View the full contact details for selected item"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(95, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(13, 50)
        Me.PanelControl3.TabIndex = 4
        '
        'btnDeleteItem
        '
        Me.btnDeleteItem.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteItem.Image = My.Resources.Resources.navDeleteTrasaction20
        Me.btnDeleteItem.Location = New System.Drawing.Point(0, 0)
        Me.btnDeleteItem.Name = "btnDeleteItem"
        Me.btnDeleteItem.Size = New System.Drawing.Size(95, 50)
        Me.btnDeleteItem.TabIndex = 1
        Me.btnDeleteItem.Text = "Delete item"
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrint.Location = New System.Drawing.Point(1085, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 50)
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "Print"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.grpOtherCodes)
        Me.PanelControl4.Controls.Add(Me.grpLockboxCodes)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1160, 94)
        Me.PanelControl4.TabIndex = 12
        '
        'grpOtherCodes
        '
        Me.grpOtherCodes.Controls.Add(Me.txtWiFiName)
        Me.grpOtherCodes.Controls.Add(Me.LabelControl10)
        Me.grpOtherCodes.Controls.Add(Me.txtWiFiCode)
        Me.grpOtherCodes.Controls.Add(Me.LabelControl11)
        Me.grpOtherCodes.Controls.Add(Me.txtAC)
        Me.grpOtherCodes.Controls.Add(Me.LabelControl6)
        Me.grpOtherCodes.Controls.Add(Me.txtGC)
        Me.grpOtherCodes.Controls.Add(Me.LabelControl5)
        Me.grpOtherCodes.Location = New System.Drawing.Point(476, 5)
        Me.grpOtherCodes.Name = "grpOtherCodes"
        Me.grpOtherCodes.Size = New System.Drawing.Size(331, 83)
        Me.grpOtherCodes.TabIndex = 7
        Me.grpOtherCodes.Text = "Other"
        '
        'txtWiFiName
        '
        Me.txtWiFiName.Location = New System.Drawing.Point(232, 25)
        Me.txtWiFiName.Name = "txtWiFiName"
        Me.txtWiFiName.Properties.Appearance.Options.UseTextOptions = True
        Me.txtWiFiName.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtWiFiName.Properties.MaxLength = 50
        Me.txtWiFiName.Size = New System.Drawing.Size(93, 20)
        Me.txtWiFiName.TabIndex = 5
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(160, 28)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl10.TabIndex = 8
        Me.LabelControl10.Text = "Wi-Fi Network"
        '
        'txtWiFiCode
        '
        Me.txtWiFiCode.Location = New System.Drawing.Point(232, 51)
        Me.txtWiFiCode.Name = "txtWiFiCode"
        Me.txtWiFiCode.Properties.Appearance.Options.UseTextOptions = True
        Me.txtWiFiCode.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtWiFiCode.Properties.MaxLength = 50
        Me.txtWiFiCode.Size = New System.Drawing.Size(93, 20)
        Me.txtWiFiCode.TabIndex = 6
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(160, 54)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl11.TabIndex = 7
        Me.LabelControl11.Text = "Wi-Fi Code"
        '
        'txtAC
        '
        Me.txtAC.Location = New System.Drawing.Point(72, 25)
        Me.txtAC.Name = "txtAC"
        Me.txtAC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAC.Properties.MaxLength = 20
        Me.txtAC.Size = New System.Drawing.Size(82, 20)
        Me.txtAC.TabIndex = 0
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 28)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl6.TabIndex = 4
        Me.LabelControl6.Text = "Alarm Code"
        '
        'txtGC
        '
        Me.txtGC.Location = New System.Drawing.Point(72, 51)
        Me.txtGC.Name = "txtGC"
        Me.txtGC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtGC.Properties.MaxLength = 20
        Me.txtGC.Size = New System.Drawing.Size(82, 20)
        Me.txtGC.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 54)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "Gate Code"
        '
        'grpLockboxCodes
        '
        Me.grpLockboxCodes.Controls.Add(Me.txtBLBC)
        Me.grpLockboxCodes.Controls.Add(Me.LabelControl8)
        Me.grpLockboxCodes.Controls.Add(Me.txtPLBC)
        Me.grpLockboxCodes.Controls.Add(Me.LabelControl3)
        Me.grpLockboxCodes.Controls.Add(Me.txtMLBC)
        Me.grpLockboxCodes.Controls.Add(Me.LabelControl7)
        Me.grpLockboxCodes.Controls.Add(Me.txtCLBC)
        Me.grpLockboxCodes.Controls.Add(Me.LabelControl2)
        Me.grpLockboxCodes.Controls.Add(Me.txtLBC)
        Me.grpLockboxCodes.Controls.Add(Me.LabelControl4)
        Me.grpLockboxCodes.Location = New System.Drawing.Point(5, 5)
        Me.grpLockboxCodes.Name = "grpLockboxCodes"
        Me.grpLockboxCodes.Size = New System.Drawing.Size(465, 83)
        Me.grpLockboxCodes.TabIndex = 0
        Me.grpLockboxCodes.Text = "Lock Codes"
        '
        'txtBLBC
        '
        Me.txtBLBC.Location = New System.Drawing.Point(240, 25)
        Me.txtBLBC.Name = "txtBLBC"
        Me.txtBLBC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBLBC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBLBC.Properties.MaxLength = 20
        Me.txtBLBC.Size = New System.Drawing.Size(72, 20)
        ToolTipTitleItem723.Text = "Backup Lock Box Code"
        ToolTipItem723.LeftIndent = 6
        ToolTipItem723.Text = "This is used if the property has a secondary lock box which can be used if the ma" & _
            "in lock code is not working"
        SuperToolTip148.Items.Add(ToolTipTitleItem723)
        SuperToolTip148.Items.Add(ToolTipItem723)
        Me.txtBLBC.SuperTip = SuperToolTip148
        Me.txtBLBC.TabIndex = 1
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(137, 28)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl8.TabIndex = 8
        Me.LabelControl8.Text = "Backup / Emergency"
        '
        'txtPLBC
        '
        Me.txtPLBC.Location = New System.Drawing.Point(385, 55)
        Me.txtPLBC.Name = "txtPLBC"
        Me.txtPLBC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPLBC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPLBC.Properties.MaxLength = 20
        Me.txtPLBC.Size = New System.Drawing.Size(72, 20)
        ToolTipTitleItem724.Text = "Pest Control Lock Code"
        ToolTipItem724.LeftIndent = 6
        ToolTipItem724.Text = "This is if the property has a unique code for pest control staff to use"
        SuperToolTip149.Items.Add(ToolTipTitleItem724)
        SuperToolTip149.Items.Add(ToolTipItem724)
        Me.txtPLBC.SuperTip = SuperToolTip149
        Me.txtPLBC.TabIndex = 4
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(321, 58)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Pest Control"
        '
        'txtMLBC
        '
        Me.txtMLBC.Location = New System.Drawing.Point(240, 55)
        Me.txtMLBC.Name = "txtMLBC"
        Me.txtMLBC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMLBC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMLBC.Properties.MaxLength = 20
        Me.txtMLBC.Size = New System.Drawing.Size(72, 20)
        ToolTipTitleItem725.Text = "Maintenance Lock Code"
        ToolTipItem725.LeftIndent = 6
        ToolTipItem725.Text = "This is if the property has a unique code for maintenance staff to use"
        SuperToolTip150.Items.Add(ToolTipTitleItem725)
        SuperToolTip150.Items.Add(ToolTipItem725)
        Me.txtMLBC.SuperTip = SuperToolTip150
        Me.txtMLBC.TabIndex = 3
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(137, 58)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl7.TabIndex = 4
        Me.LabelControl7.Text = "Maintenance"
        '
        'txtCLBC
        '
        Me.txtCLBC.Location = New System.Drawing.Point(53, 55)
        Me.txtCLBC.Name = "txtCLBC"
        Me.txtCLBC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCLBC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCLBC.Properties.MaxLength = 20
        Me.txtCLBC.Size = New System.Drawing.Size(72, 20)
        ToolTipTitleItem726.Text = "Cleaner Lock Code"
        ToolTipItem726.LeftIndent = 6
        ToolTipItem726.Text = "This is if the property has a unique code for cleaning staff to use"
        SuperToolTip151.Items.Add(ToolTipTitleItem726)
        SuperToolTip151.Items.Add(ToolTipItem726)
        Me.txtCLBC.SuperTip = SuperToolTip151
        Me.txtCLBC.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(10, 58)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Cleaner"
        '
        'txtLBC
        '
        Me.txtLBC.Location = New System.Drawing.Point(53, 25)
        Me.txtLBC.Name = "txtLBC"
        Me.txtLBC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLBC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtLBC.Properties.MaxLength = 20
        Me.txtLBC.Size = New System.Drawing.Size(72, 20)
        Me.txtLBC.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(10, 28)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Guest"
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.LayoutControl1)
        Me.tabGeneral.Image = My.Resources.Resources.navPropertyDetalsIcon16
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(1160, 681)
        Me.tabGeneral.Text = "General"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtMC)
        Me.LayoutControl1.Controls.Add(Me.dtDatePropertyAdded)
        Me.LayoutControl1.Controls.Add(Me.txtMCCommission)
        Me.LayoutControl1.Controls.Add(Me.LabelControl9)
        Me.LayoutControl1.Controls.Add(Me.txtPropertyComments)
        Me.LayoutControl1.Controls.Add(Me.ckAcceptCRSDirectAgentBookings)
        Me.LayoutControl1.Controls.Add(Me.txtSalesTaxAccount)
        Me.LayoutControl1.Controls.Add(Me.txtTouristTaxAccount)
        Me.LayoutControl1.Controls.Add(Me.glePropertyClass)
        Me.LayoutControl1.Controls.Add(Me.ckAcceptCylavioBookings)
        Me.LayoutControl1.Controls.Add(Me.gleCommunity)
        Me.LayoutControl1.Controls.Add(Me.ckForceClean)
        Me.LayoutControl1.Controls.Add(Me.txtBedroomConfiguration)
        Me.LayoutControl1.Controls.Add(Me.txtMCOverRideEscrowAmount)
        Me.LayoutControl1.Controls.Add(Me.ckMCOverRideEscrow)
        Me.LayoutControl1.Controls.Add(Me.ckAllowOwnerToEditPropertyDetails)
        Me.LayoutControl1.Controls.Add(Me.ckIncludeOnWebsite)
        Me.LayoutControl1.Controls.Add(Me.ckMCDoesTax)
        Me.LayoutControl1.Controls.Add(Me.txtMC_CleaningFee)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(761, 521, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1159, 679)
        Me.LayoutControl1.TabIndex = 37
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtMC
        '
        Me.txtMC.Location = New System.Drawing.Point(185, 407)
        Me.txtMC.Name = "txtMC"
        Me.txtMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMC.Properties.DropDownRows = 15
        Me.txtMC.Properties.MaxLength = 30
        Me.txtMC.Size = New System.Drawing.Size(459, 20)
        Me.txtMC.StyleController = Me.LayoutControl1
        Me.txtMC.TabIndex = 98
        '
        'dtDatePropertyAdded
        '
        Me.dtDatePropertyAdded.EditValue = Nothing
        Me.dtDatePropertyAdded.Location = New System.Drawing.Point(185, 12)
        Me.dtDatePropertyAdded.Name = "dtDatePropertyAdded"
        Me.dtDatePropertyAdded.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtDatePropertyAdded.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDatePropertyAdded.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtDatePropertyAdded.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dtDatePropertyAdded.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.dtDatePropertyAdded.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dtDatePropertyAdded.Size = New System.Drawing.Size(141, 20)
        Me.dtDatePropertyAdded.StyleController = Me.LayoutControl1
        Me.dtDatePropertyAdded.TabIndex = 96
        '
        'txtMCCommission
        '
        Me.txtMCCommission.Location = New System.Drawing.Point(185, 118)
        Me.txtMCCommission.Name = "txtMCCommission"
        Me.txtMCCommission.Properties.Mask.EditMask = "f2"
        Me.txtMCCommission.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMCCommission.Size = New System.Drawing.Size(459, 20)
        Me.txtMCCommission.StyleController = Me.LayoutControl1
        Me.txtMCCommission.TabIndex = 95
        Me.txtMCCommission.ToolTip = "Enter 0 to use the default"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(648, 12)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(95, 13)
        Me.LabelControl9.StyleController = Me.LayoutControl1
        Me.LabelControl9.TabIndex = 94
        Me.LabelControl9.Text = "Property Comments"
        '
        'txtPropertyComments
        '
        Me.txtPropertyComments.Location = New System.Drawing.Point(648, 29)
        Me.txtPropertyComments.Name = "txtPropertyComments"
        Me.txtPropertyComments.Size = New System.Drawing.Size(499, 638)
        Me.txtPropertyComments.StyleController = Me.LayoutControl1
        Me.txtPropertyComments.TabIndex = 93
        '
        'ckAcceptCRSDirectAgentBookings
        '
        Me.ckAcceptCRSDirectAgentBookings.Location = New System.Drawing.Point(12, 218)
        Me.ckAcceptCRSDirectAgentBookings.Name = "ckAcceptCRSDirectAgentBookings"
        Me.ckAcceptCRSDirectAgentBookings.Properties.Caption = "Accept CRS Direct Agent Bookings?"
        Me.ckAcceptCRSDirectAgentBookings.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckAcceptCRSDirectAgentBookings.Size = New System.Drawing.Size(632, 19)
        Me.ckAcceptCRSDirectAgentBookings.StyleController = Me.LayoutControl1
        Me.ckAcceptCRSDirectAgentBookings.TabIndex = 92
        '
        'txtSalesTaxAccount
        '
        Me.txtSalesTaxAccount.Location = New System.Drawing.Point(185, 383)
        Me.txtSalesTaxAccount.Name = "txtSalesTaxAccount"
        Me.txtSalesTaxAccount.Properties.MaxLength = 30
        Me.txtSalesTaxAccount.Size = New System.Drawing.Size(459, 20)
        Me.txtSalesTaxAccount.StyleController = Me.LayoutControl1
        Me.txtSalesTaxAccount.TabIndex = 89
        '
        'txtTouristTaxAccount
        '
        Me.txtTouristTaxAccount.Location = New System.Drawing.Point(185, 359)
        Me.txtTouristTaxAccount.Name = "txtTouristTaxAccount"
        Me.txtTouristTaxAccount.Properties.MaxLength = 30
        Me.txtTouristTaxAccount.Size = New System.Drawing.Size(459, 20)
        Me.txtTouristTaxAccount.StyleController = Me.LayoutControl1
        Me.txtTouristTaxAccount.TabIndex = 88
        '
        'glePropertyClass
        '
        Me.glePropertyClass.Location = New System.Drawing.Point(185, 36)
        Me.glePropertyClass.Name = "glePropertyClass"
        Me.glePropertyClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.glePropertyClass.Properties.DataSource = Me.BSPropertyClass
        Me.glePropertyClass.Properties.DisplayMember = "Class"
        Me.glePropertyClass.Properties.ValueMember = "ID"
        Me.glePropertyClass.Properties.View = Me.GridView2
        Me.glePropertyClass.Size = New System.Drawing.Size(459, 20)
        Me.glePropertyClass.StyleController = Me.LayoutControl1
        Me.glePropertyClass.TabIndex = 87
        '
        'BSPropertyClass
        '
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsCustomization.AllowFilter = False
        Me.GridView2.OptionsCustomization.AllowGroup = False
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Class"
        Me.GridColumn2.FieldName = "Class"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'ckAcceptCylavioBookings
        '
        Me.ckAcceptCylavioBookings.EditValue = 0
        Me.ckAcceptCylavioBookings.Location = New System.Drawing.Point(12, 195)
        Me.ckAcceptCylavioBookings.Name = "ckAcceptCylavioBookings"
        Me.ckAcceptCylavioBookings.Properties.Caption = "Accept Cylavio Reservation Services (CRS) bookings?"
        Me.ckAcceptCylavioBookings.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckAcceptCylavioBookings.Properties.ValueChecked = -1
        Me.ckAcceptCylavioBookings.Properties.ValueUnchecked = 0
        Me.ckAcceptCylavioBookings.Size = New System.Drawing.Size(632, 19)
        Me.ckAcceptCylavioBookings.StyleController = Me.LayoutControl1
        Me.ckAcceptCylavioBookings.TabIndex = 41
        '
        'gleCommunity
        '
        Me.gleCommunity.Location = New System.Drawing.Point(185, 241)
        Me.gleCommunity.Name = "gleCommunity"
        Me.gleCommunity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleCommunity.Properties.DataSource = Me.BSCommunities
        Me.gleCommunity.Properties.DisplayMember = "Community"
        Me.gleCommunity.Properties.ValueMember = "ID"
        Me.gleCommunity.Properties.View = Me.GridLookUpEdit1View
        Me.gleCommunity.Size = New System.Drawing.Size(459, 20)
        Me.gleCommunity.StyleController = Me.LayoutControl1
        ToolTipTitleItem727.Text = "Community"
        ToolTipItem727.LeftIndent = 6
        ToolTipItem727.Text = "This is used by Cylavio if you have opted to accept Tour Operator bookings."
        SuperToolTip152.Items.Add(ToolTipTitleItem727)
        SuperToolTip152.Items.Add(ToolTipItem727)
        Me.gleCommunity.SuperTip = SuperToolTip152
        Me.gleCommunity.TabIndex = 40
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsCustomization.AllowGroup = False
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceOddRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowAutoFilterRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Community"
        Me.GridColumn1.FieldName = "Community"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'ckForceClean
        '
        Me.ckForceClean.EditValue = -1
        Me.ckForceClean.Location = New System.Drawing.Point(12, 84)
        Me.ckForceClean.Name = "ckForceClean"
        Me.ckForceClean.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ckForceClean.Properties.Appearance.Options.UseTextOptions = True
        Me.ckForceClean.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ckForceClean.Properties.Caption = "Schedule cleans for this property?<br>This forces a clean if no clean has been as" & _
            "signed. If this is not checked then any cleans will not show up in the cleaning " & _
            "reports."
        Me.ckForceClean.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckForceClean.Properties.ValueChecked = -1
        Me.ckForceClean.Properties.ValueUnchecked = 0
        Me.ckForceClean.Size = New System.Drawing.Size(632, 30)
        Me.ckForceClean.StyleController = Me.LayoutControl1
        ToolTipTitleItem728.Text = "Property Requires Clean"
        ToolTipItem728.LeftIndent = 6
        ToolTipItem728.Text = resources.GetString("ToolTipItem8.Text")
        SuperToolTip153.Items.Add(ToolTipTitleItem728)
        SuperToolTip153.Items.Add(ToolTipItem728)
        Me.ckForceClean.SuperTip = SuperToolTip153
        Me.ckForceClean.TabIndex = 38
        '
        'txtBedroomConfiguration
        '
        Me.txtBedroomConfiguration.Location = New System.Drawing.Point(185, 335)
        Me.txtBedroomConfiguration.Name = "txtBedroomConfiguration"
        Me.txtBedroomConfiguration.Properties.MaxLength = 25
        Me.txtBedroomConfiguration.Size = New System.Drawing.Size(459, 20)
        Me.txtBedroomConfiguration.StyleController = Me.LayoutControl1
        Me.txtBedroomConfiguration.TabIndex = 7
        '
        'txtMCOverRideEscrowAmount
        '
        Me.txtMCOverRideEscrowAmount.Location = New System.Drawing.Point(185, 288)
        Me.txtMCOverRideEscrowAmount.Name = "txtMCOverRideEscrowAmount"
        Me.txtMCOverRideEscrowAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMCOverRideEscrowAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMCOverRideEscrowAmount.Size = New System.Drawing.Size(459, 20)
        Me.txtMCOverRideEscrowAmount.StyleController = Me.LayoutControl1
        Me.txtMCOverRideEscrowAmount.TabIndex = 5
        '
        'ckMCOverRideEscrow
        '
        Me.ckMCOverRideEscrow.EditValue = 0
        Me.ckMCOverRideEscrow.Location = New System.Drawing.Point(12, 265)
        Me.ckMCOverRideEscrow.Name = "ckMCOverRideEscrow"
        Me.ckMCOverRideEscrow.Properties.Caption = "Override default minimum owner account balance?"
        Me.ckMCOverRideEscrow.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckMCOverRideEscrow.Properties.ValueChecked = -1
        Me.ckMCOverRideEscrow.Properties.ValueUnchecked = 0
        Me.ckMCOverRideEscrow.Size = New System.Drawing.Size(632, 19)
        Me.ckMCOverRideEscrow.StyleController = Me.LayoutControl1
        Me.ckMCOverRideEscrow.TabIndex = 4
        '
        'ckAllowOwnerToEditPropertyDetails
        '
        Me.ckAllowOwnerToEditPropertyDetails.EditValue = -1
        Me.ckAllowOwnerToEditPropertyDetails.Location = New System.Drawing.Point(12, 312)
        Me.ckAllowOwnerToEditPropertyDetails.Name = "ckAllowOwnerToEditPropertyDetails"
        Me.ckAllowOwnerToEditPropertyDetails.Properties.Caption = "Allow owner to edit property descriptions and photos?"
        Me.ckAllowOwnerToEditPropertyDetails.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckAllowOwnerToEditPropertyDetails.Properties.ValueChecked = -1
        Me.ckAllowOwnerToEditPropertyDetails.Properties.ValueUnchecked = 0
        Me.ckAllowOwnerToEditPropertyDetails.Size = New System.Drawing.Size(632, 19)
        Me.ckAllowOwnerToEditPropertyDetails.StyleController = Me.LayoutControl1
        Me.ckAllowOwnerToEditPropertyDetails.TabIndex = 39
        '
        'ckIncludeOnWebsite
        '
        Me.ckIncludeOnWebsite.EditValue = 0
        Me.ckIncludeOnWebsite.Location = New System.Drawing.Point(12, 172)
        Me.ckIncludeOnWebsite.Name = "ckIncludeOnWebsite"
        Me.ckIncludeOnWebsite.Properties.Caption = "Include Property on Website?"
        Me.ckIncludeOnWebsite.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckIncludeOnWebsite.Properties.ValueChecked = -1
        Me.ckIncludeOnWebsite.Properties.ValueUnchecked = 0
        Me.ckIncludeOnWebsite.Size = New System.Drawing.Size(632, 19)
        Me.ckIncludeOnWebsite.StyleController = Me.LayoutControl1
        Me.ckIncludeOnWebsite.TabIndex = 3
        '
        'ckMCDoesTax
        '
        Me.ckMCDoesTax.EditValue = -1
        Me.ckMCDoesTax.Location = New System.Drawing.Point(12, 142)
        Me.ckMCDoesTax.Name = "ckMCDoesTax"
        Me.ckMCDoesTax.Properties.Caption = "Do you submit the sales / tourist / other tax for this property?"
        Me.ckMCDoesTax.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckMCDoesTax.Properties.ValueChecked = -1
        Me.ckMCDoesTax.Properties.ValueUnchecked = 0
        Me.ckMCDoesTax.Size = New System.Drawing.Size(322, 19)
        Me.ckMCDoesTax.StyleController = Me.LayoutControl1
        Me.ckMCDoesTax.TabIndex = 2
        '
        'txtMC_CleaningFee
        '
        Me.txtMC_CleaningFee.Location = New System.Drawing.Point(185, 60)
        Me.txtMC_CleaningFee.Name = "txtMC_CleaningFee"
        Me.txtMC_CleaningFee.Size = New System.Drawing.Size(459, 20)
        Me.txtMC_CleaningFee.StyleController = Me.LayoutControl1
        Me.txtMC_CleaningFee.TabIndex = 1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem9, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItemCommunity, Me.LayoutControlItem8, Me.LayoutEscrowAmount, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.lblMCCommission, Me.LayoutControlItem16, Me.EmptySpaceItem1, Me.pnlMC})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1159, 679)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ckMCDoesTax
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 130)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(326, 30)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(326, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(636, 30)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ckIncludeOnWebsite
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 160)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(636, 23)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ckMCOverRideEscrow
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 253)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(636, 23)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtBedroomConfiguration
        Me.LayoutControlItem9.CustomizationFormText = "Bedroom configuration"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 323)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(636, 24)
        Me.LayoutControlItem9.Text = "Bedroom configuration"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(169, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ckForceClean
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.FillControlToClientArea = False
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(636, 34)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ckAllowOwnerToEditPropertyDetails
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 300)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(636, 23)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItemCommunity
        '
        Me.LayoutControlItemCommunity.Control = Me.gleCommunity
        Me.LayoutControlItemCommunity.CustomizationFormText = "Community (for Cylavio bookings only)"
        Me.LayoutControlItemCommunity.Location = New System.Drawing.Point(0, 229)
        Me.LayoutControlItemCommunity.Name = "LayoutControlItemCommunity"
        Me.LayoutControlItemCommunity.Size = New System.Drawing.Size(636, 24)
        Me.LayoutControlItemCommunity.Text = "Community (for CRS bookings only)"
        Me.LayoutControlItemCommunity.TextSize = New System.Drawing.Size(169, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ckAcceptCylavioBookings
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 183)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(636, 23)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutEscrowAmount
        '
        Me.LayoutEscrowAmount.Control = Me.txtMCOverRideEscrowAmount
        Me.LayoutEscrowAmount.CustomizationFormText = "Minimum Escrow Amount"
        Me.LayoutEscrowAmount.Location = New System.Drawing.Point(0, 276)
        Me.LayoutEscrowAmount.Name = "LayoutEscrowAmount"
        Me.LayoutEscrowAmount.Size = New System.Drawing.Size(636, 24)
        Me.LayoutEscrowAmount.Text = "Minimum owner account balance "
        Me.LayoutEscrowAmount.TextSize = New System.Drawing.Size(169, 13)
        Me.LayoutEscrowAmount.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtMC_CleaningFee
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(636, 24)
        Me.LayoutControlItem4.Text = "Override default cleaning fee"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(169, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.glePropertyClass
        Me.LayoutControlItem3.CustomizationFormText = "Property Class"
        Me.LayoutControlItem3.Image = My.Resources.Resources.navPropertyClass16
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(636, 24)
        Me.LayoutControlItem3.Text = "Property Class"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(169, 16)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtTouristTaxAccount
        Me.LayoutControlItem10.CustomizationFormText = "Tourist Tax Account #"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 347)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(636, 24)
        Me.LayoutControlItem10.Text = "Tourist Tax Account #"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(169, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtSalesTaxAccount
        Me.LayoutControlItem12.CustomizationFormText = "Sales Tax Account #"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 371)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(636, 24)
        Me.LayoutControlItem12.Text = "Sales Tax Account #"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(169, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.ckAcceptCRSDirectAgentBookings
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 206)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(636, 23)
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtPropertyComments
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(636, 17)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(503, 642)
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.LabelControl9
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(636, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(503, 17)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'lblMCCommission
        '
        Me.lblMCCommission.Control = Me.txtMCCommission
        Me.lblMCCommission.CustomizationFormText = "Override default MC Commission"
        Me.lblMCCommission.Location = New System.Drawing.Point(0, 106)
        Me.lblMCCommission.Name = "lblMCCommission"
        Me.lblMCCommission.Size = New System.Drawing.Size(636, 24)
        Me.lblMCCommission.Text = "Override default MC Commission %"
        Me.lblMCCommission.TextSize = New System.Drawing.Size(169, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.dtDatePropertyAdded
        Me.LayoutControlItem16.CustomizationFormText = "Property Added"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem16.Text = "Property Added"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(169, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(318, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(318, 24)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'pnlMC
        '
        Me.pnlMC.Control = Me.txtMC
        Me.pnlMC.CustomizationFormText = "Property Manager (RENRAFEN Only)"
        Me.pnlMC.Location = New System.Drawing.Point(0, 395)
        Me.pnlMC.Name = "pnlMC"
        Me.pnlMC.Size = New System.Drawing.Size(636, 264)
        Me.pnlMC.Text = "Property Manager (RENRAFEN Only)"
        Me.pnlMC.TextSize = New System.Drawing.Size(169, 13)
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblCurrentProperty)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1165, 27)
        Me.PanelControl1.TabIndex = 1
        '
        'lblCurrentProperty
        '
        Me.lblCurrentProperty.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCurrentProperty.Location = New System.Drawing.Point(99, 5)
        Me.lblCurrentProperty.Name = "lblCurrentProperty"
        Me.lblCurrentProperty.Size = New System.Drawing.Size(46, 13)
        Me.lblCurrentProperty.TabIndex = 1
        Me.lblCurrentProperty.Text = "<none>"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(90, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Selected Property:"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtSalesTaxAccount
        Me.LayoutControlItem11.CustomizationFormText = "Tourist Tax Account #"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 292)
        Me.LayoutControlItem11.Name = "LayoutControlItem10"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(386, 369)
        Me.LayoutControlItem11.Text = "Tourist Tax Account #"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(169, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'panelMCSpecificPropertyDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabMCPropertyDetails)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "panelMCSpecificPropertyDetails"
        Me.Size = New System.Drawing.Size(1165, 737)
        CType(Me.TabMCPropertyDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMCPropertyDetails.ResumeLayout(False)
        Me.tabSecureDetails.ResumeLayout(False)
        CType(Me.GridSecureDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSSecurePropertyDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSecureDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupEditCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit125, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupEditContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.grpOtherCodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOtherCodes.ResumeLayout(False)
        Me.grpOtherCodes.PerformLayout()
        CType(Me.txtWiFiName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWiFiCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLockboxCodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLockboxCodes.ResumeLayout(False)
        Me.grpLockboxCodes.PerformLayout()
        CType(Me.txtBLBC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPLBC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMLBC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCLBC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLBC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGeneral.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDatePropertyAdded.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDatePropertyAdded.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMCCommission.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPropertyComments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAcceptCRSDirectAgentBookings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalesTaxAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTouristTaxAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.glePropertyClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSPropertyClass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAcceptCylavioBookings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleCommunity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSCommunities, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckForceClean.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBedroomConfiguration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMCOverRideEscrowAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckMCOverRideEscrow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAllowOwnerToEditPropertyDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckIncludeOnWebsite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckMCDoesTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMC_CleaningFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCommunity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutEscrowAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMCCommission, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.BSPropertyDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSLBC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
