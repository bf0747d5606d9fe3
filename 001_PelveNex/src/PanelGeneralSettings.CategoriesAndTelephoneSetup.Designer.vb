Partial Class PanelGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelGeneralSettings))
        Dim StyleFormatCondition13 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition12 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        '
        'gleDefaultNewOnlineBookingCategory
        '
        Me.gleDefaultNewOnlineBookingCategory.Properties.DisplayMember = "Code"
        Me.gleDefaultNewOnlineBookingCategory.Properties.ValueMember = "ID"
        Me.gleDefaultNewOnlineBookingCategory.Properties.View = Me.GridView5
        Me.gleDefaultNewOnlineBookingCategory.Size = New System.Drawing.Size(139, 20)
        Me.gleDefaultNewOnlineBookingCategory.TabIndex = 28
        '
        'GridView5
        '
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn21, Me.GridColumn22, Me.GridColumn23})
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition12.Appearance.ForeColor = System.Drawing.Color.Gray
        StyleFormatCondition12.Appearance.Options.UseForeColor = True
        StyleFormatCondition12.ApplyToRow = True
        StyleFormatCondition12.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition12.Expression = "[MCUserID] == 0"
        Me.GridView5.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition12})
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsCustomization.AllowFilter = False
        Me.GridView5.OptionsCustomization.AllowGroup = False
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView5.OptionsView.EnableAppearanceOddRow = True
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn21, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "MCUserID"
        Me.GridColumn21.FieldName = "MCUserID"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Code"
        Me.GridColumn22.FieldName = "Code"
        Me.GridColumn22.MinWidth = 80
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.FixedWidth = True
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 0
        Me.GridColumn22.Width = 80
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Description"
        Me.GridColumn23.FieldName = "Description"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 1
        Me.GridColumn23.Width = 301
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(12, 73)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(314, 13)
        Me.LabelControl16.TabIndex = 27
        Me.LabelControl16.Text = "When a new Online Booking is made, default to Booking Category"
        '
        'gleDefaultNewTOBookingCategory
        '
        Me.gleDefaultNewTOBookingCategory.Location = New System.Drawing.Point(358, 99)
        Me.gleDefaultNewTOBookingCategory.Name = "gleDefaultNewTOBookingCategory"
        Me.gleDefaultNewTOBookingCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleDefaultNewTOBookingCategory.Properties.DataSource = Me.BSBookingCategories
        Me.gleDefaultNewTOBookingCategory.Properties.DisplayMember = "Code"
        Me.gleDefaultNewTOBookingCategory.Properties.ValueMember = "ID"
        Me.gleDefaultNewTOBookingCategory.Properties.View = Me.GridView2
        Me.gleDefaultNewTOBookingCategory.Size = New System.Drawing.Size(139, 20)
        Me.gleDefaultNewTOBookingCategory.TabIndex = 26
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10, Me.GridColumn11, Me.GridColumn12})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition4.Appearance.ForeColor = System.Drawing.Color.Gray
        StyleFormatCondition4.Appearance.Options.UseForeColor = True
        StyleFormatCondition4.ApplyToRow = True
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition4.Expression = "[MCUserID] == 0"
        Me.GridView2.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition4})
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsCustomization.AllowFilter = False
        Me.GridView2.OptionsCustomization.AllowGroup = False
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn10, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "MCUserID"
        Me.GridColumn10.FieldName = "MCUserID"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Code"
        Me.GridColumn11.FieldName = "Code"
        Me.GridColumn11.MinWidth = 80
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.FixedWidth = True
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        Me.GridColumn11.Width = 80
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Description"
        Me.GridColumn12.FieldName = "Description"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 1
        Me.GridColumn12.Width = 301
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 15)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(316, 13)
        Me.LabelControl8.TabIndex = 21
        Me.LabelControl8.Text = "When a new Owner Booking is made, default to Booking Category"
        '
        'gleDefaultNewMCBookingCategory
        '
        Me.gleDefaultNewMCBookingCategory.Location = New System.Drawing.Point(358, 42)
        Me.gleDefaultNewMCBookingCategory.Name = "gleDefaultNewMCBookingCategory"
        Me.gleDefaultNewMCBookingCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleDefaultNewMCBookingCategory.Properties.DataSource = Me.BSBookingCategories
        Me.gleDefaultNewMCBookingCategory.Properties.DisplayMember = "Code"
        Me.gleDefaultNewMCBookingCategory.Properties.ValueMember = "ID"
        Me.gleDefaultNewMCBookingCategory.Properties.View = Me.GridView1
        Me.gleDefaultNewMCBookingCategory.Size = New System.Drawing.Size(139, 20)
        Me.gleDefaultNewMCBookingCategory.TabIndex = 25
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn8, Me.GridColumn9})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Gray
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition2.Expression = "[MCUserID] == 0"
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition2})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn7, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "MCUserID"
        Me.GridColumn7.FieldName = "MCUserID"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Code"
        Me.GridColumn8.FieldName = "Code"
        Me.GridColumn8.MinWidth = 80
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.FixedWidth = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        Me.GridColumn8.Width = 80
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Description"
        Me.GridColumn9.FieldName = "Description"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 1
        Me.GridColumn9.Width = 301
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(12, 45)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(299, 13)
        Me.LabelControl7.TabIndex = 22
        Me.LabelControl7.Text = "When a new MC Booking is made, default to Booking Category"
        '
        'gleDefaultNewOwnerBookingCategory
        '
        Me.gleDefaultNewOwnerBookingCategory.Location = New System.Drawing.Point(358, 12)
        Me.gleDefaultNewOwnerBookingCategory.Name = "gleDefaultNewOwnerBookingCategory"
        Me.gleDefaultNewOwnerBookingCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleDefaultNewOwnerBookingCategory.Properties.DataSource = Me.BSBookingCategories
        Me.gleDefaultNewOwnerBookingCategory.Properties.DisplayMember = "Code"
        Me.gleDefaultNewOwnerBookingCategory.Properties.ValueMember = "ID"
        Me.gleDefaultNewOwnerBookingCategory.Properties.View = Me.gleViewNewOwner
        Me.gleDefaultNewOwnerBookingCategory.Size = New System.Drawing.Size(139, 20)
        Me.gleDefaultNewOwnerBookingCategory.TabIndex = 24
        '
        'gleViewNewOwner
        '
        Me.gleViewNewOwner.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMCUserID, Me.GridColumn5, Me.GridColumn6})
        Me.gleViewNewOwner.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition13.Appearance.ForeColor = System.Drawing.Color.Gray
        StyleFormatCondition13.Appearance.Options.UseForeColor = True
        StyleFormatCondition13.ApplyToRow = True
        StyleFormatCondition13.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition13.Expression = "[MCUserID] == 0"
        Me.gleViewNewOwner.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition13})
        Me.gleViewNewOwner.Name = "gleViewNewOwner"
        Me.gleViewNewOwner.OptionsCustomization.AllowFilter = False
        Me.gleViewNewOwner.OptionsCustomization.AllowGroup = False
        Me.gleViewNewOwner.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gleViewNewOwner.OptionsView.EnableAppearanceEvenRow = True
        Me.gleViewNewOwner.OptionsView.EnableAppearanceOddRow = True
        Me.gleViewNewOwner.OptionsView.ShowGroupPanel = False
        Me.gleViewNewOwner.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colMCUserID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colMCUserID
        '
        Me.colMCUserID.Caption = "MCUserID"
        Me.colMCUserID.FieldName = "MCUserID"
        Me.colMCUserID.Name = "colMCUserID"
        Me.colMCUserID.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Code"
        Me.GridColumn5.FieldName = "Code"
        Me.GridColumn5.MinWidth = 80
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.FixedWidth = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        Me.GridColumn5.Width = 80
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Description"
        Me.GridColumn6.FieldName = "Description"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        Me.GridColumn6.Width = 301
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 102)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(313, 13)
        Me.LabelControl6.TabIndex = 23
        Me.LabelControl6.Text = "When a new Agent Booking is made, default to Booking Category"
        '
        'tbTelephone
        '
        Me.tbTelephone.Controls.Add(Me.GroupControl2)
        Me.tbTelephone.Image = My.Resources.Resources.comm_20px
        Me.tbTelephone.Name = "tbTelephone"
        Me.tbTelephone.Size = New System.Drawing.Size(896, 556)
        Me.tbTelephone.Text = "Telephone"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl18)
        Me.GroupControl2.Controls.Add(Me.ckWOMustCallFromVilla)
        Me.GroupControl2.Controls.Add(Me.ckCleanerMustCallFromVilla)
        Me.GroupControl2.Location = New System.Drawing.Point(18, 23)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(567, 159)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "Remote Work Order and Clean Status Updates"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl18.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl18.Location = New System.Drawing.Point(13, 28)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(399, 35)
        Me.LabelControl18.TabIndex = 2
        Me.LabelControl18.Text = "These options are only available to US properties and require the property teleph" & _
    "one number to be entered in the exact format 1112223333"
        '
        'ckWOMustCallFromVilla
        '
        Me.ckWOMustCallFromVilla.Location = New System.Drawing.Point(14, 82)
        Me.ckWOMustCallFromVilla.Name = "ckWOMustCallFromVilla"
        Me.ckWOMustCallFromVilla.Properties.Caption = "Require staff to call from Property telephone to update Work Order status? (else c" & _
    "an call from any phone)"
        Me.ckWOMustCallFromVilla.Size = New System.Drawing.Size(563, 19)
        Me.ckWOMustCallFromVilla.TabIndex = 0
        '
        'ckCleanerMustCallFromVilla
        '
        Me.ckCleanerMustCallFromVilla.Location = New System.Drawing.Point(14, 107)
        Me.ckCleanerMustCallFromVilla.Name = "ckCleanerMustCallFromVilla"
        Me.ckCleanerMustCallFromVilla.Properties.Caption = "Require cleaners to call from Property telephone to update Clean Status? (else ca" & _
    "n call from any phone)"
        Me.ckCleanerMustCallFromVilla.Size = New System.Drawing.Size(563, 19)
        Me.ckCleanerMustCallFromVilla.TabIndex = 1
        '
        'tbAOACategories
        '
        Me.tbAOACategories.Controls.Add(Me.btnDeleteAOACategory)
        Me.tbAOACategories.Controls.Add(Me.btnAddAOACategory)
        Me.tbAOACategories.Controls.Add(Me.LabelControl24)
        Me.tbAOACategories.Controls.Add(Me.GridAOACategories)
        Me.tbAOACategories.Image = CType(resources.GetObject("tbAOACategories.Image"), System.Drawing.Image)
        Me.tbAOACategories.Name = "tbAOACategories"
        Me.tbAOACategories.Size = New System.Drawing.Size(896, 556)
        Me.tbAOACategories.Text = "AOA Categories"
        '
        'btnDeleteAOACategory
        '
        Me.btnDeleteAOACategory.Image = CType(resources.GetObject("btnDeleteAOACategory.Image"), System.Drawing.Image)
        Me.btnDeleteAOACategory.Location = New System.Drawing.Point(361, 112)
        Me.btnDeleteAOACategory.Name = "btnDeleteAOACategory"
        Me.btnDeleteAOACategory.Size = New System.Drawing.Size(63, 25)
        Me.btnDeleteAOACategory.TabIndex = 3
        Me.btnDeleteAOACategory.Text = "Delete"
        '
        'btnAddAOACategory
        '
        Me.btnAddAOACategory.Image = CType(resources.GetObject("btnAddAOACategory.Image"), System.Drawing.Image)
        Me.btnAddAOACategory.Location = New System.Drawing.Point(361, 81)
        Me.btnAddAOACategory.Name = "btnAddAOACategory"
        Me.btnAddAOACategory.Size = New System.Drawing.Size(63, 25)
        Me.btnAddAOACategory.TabIndex = 2
        Me.btnAddAOACategory.Text = "New"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl24.Location = New System.Drawing.Point(361, 16)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(327, 39)
        Me.LabelControl24.TabIndex = 1
        Me.LabelControl24.Text = "Edit AOA Categories using the table to the left. Specify the Rank as the highest " & _
    "numeric value being the highest specification of property. "
        '
        'GridAOACategories
        '
        Me.GridAOACategories.DataSource = Me.BSAOACategories
        Me.GridAOACategories.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridAOACategories.Location = New System.Drawing.Point(0, 0)
        Me.GridAOACategories.MainView = Me.GridViewAOACategories
        Me.GridAOACategories.Name = "GridAOACategories"
        Me.GridAOACategories.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txt50, Me.txtNumber})
        Me.GridAOACategories.Size = New System.Drawing.Size(347, 556)
        Me.GridAOACategories.TabIndex = 0
        Me.GridAOACategories.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAOACategories})
        '
        'GridViewAOACategories
        '
        Me.GridViewAOACategories.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAOAID, Me.colAOADescription, Me.colAOARank})
        Me.GridViewAOACategories.GridControl = Me.GridAOACategories
        Me.GridViewAOACategories.Name = "GridViewAOACategories"
        Me.GridViewAOACategories.OptionsView.ShowAutoFilterRow = True
        Me.GridViewAOACategories.OptionsView.ShowGroupPanel = False
        Me.GridViewAOACategories.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colAOARank, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colAOAID
        '
        Me.colAOAID.Caption = "ID"
        Me.colAOAID.FieldName = "ID"
        Me.colAOAID.Name = "colAOAID"
        Me.colAOAID.OptionsColumn.AllowEdit = False
        '
        'colAOADescription
        '
        Me.colAOADescription.Caption = "Description"
        Me.colAOADescription.ColumnEdit = Me.txt50
        Me.colAOADescription.FieldName = "Description"
        Me.colAOADescription.Name = "colAOADescription"
        Me.colAOADescription.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colAOADescription.Visible = True
        Me.colAOADescription.VisibleIndex = 0
        Me.colAOADescription.Width = 1021
        '
        'txt50
        '
        Me.txt50.AutoHeight = False
        Me.txt50.MaxLength = 50
        Me.txt50.Name = "txt50"
        '
        'colAOARank
        '
        Me.colAOARank.AppearanceCell.Options.UseTextOptions = True
        Me.colAOARank.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAOARank.AppearanceHeader.Options.UseTextOptions = True
        Me.colAOARank.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAOARank.Caption = "Rank"
        Me.colAOARank.ColumnEdit = Me.txtNumber
        Me.colAOARank.FieldName = "Rank"
        Me.colAOARank.Name = "colAOARank"
        Me.colAOARank.OptionsColumn.FixedWidth = True
        Me.colAOARank.ToolTip = "Higher value = higher specification property. Must be >0"
        Me.colAOARank.Visible = True
        Me.colAOARank.VisibleIndex = 1
        '
        'txtNumber
        '
        Me.txtNumber.AutoHeight = False
        Me.txtNumber.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.ValidateOnEnterKey = True
        '
        'tabProperties
        '
        Me.tabProperties.Controls.Add(Me.GridProperties)
        Me.tabProperties.Controls.Add(Me.PanelControl5)
        Me.tabProperties.Image = My.Resources.Resources.navPropertyDetalsIcon16
        Me.tabProperties.Name = "tabProperties"
        Me.tabProperties.Size = New System.Drawing.Size(896, 556)
        Me.tabProperties.Text = "Quick Property Setup"
        '
        'GridProperties
        '
        Me.GridProperties.DataSource = Me.BSProperties
        Me.GridProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProperties.Location = New System.Drawing.Point(0, 51)
        Me.GridProperties.MainView = Me.GridViewPropertySetup
        Me.GridProperties.Name = "GridProperties"
        Me.GridProperties.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2, Me.glePropertyClass, Me.gleCommunity, Me.cmbBedsSleeps, Me.cmbBaths, Me.txtEdit25, Me.spinCalendarRows, Me.txtDecimal, Me.gleTaxLocation, Me.spinCalendarCols, Me.txt100, Me.RepositoryItemCheckEdit3, Me.RepositoryItemMemoExEdit1, Me.gleCurrency, Me.glePropertyDefaultCleaner, Me.gleAOACategory})
        Me.GridProperties.Size = New System.Drawing.Size(896, 505)
        Me.GridProperties.TabIndex = 0
        Me.GridProperties.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPropertySetup})
        '
        'GridViewPropertySetup
        '
        Me.GridViewPropertySetup.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.bandProperty, Me.bandGeneral, Me.bandLocation, Me.bandWebsite, Me.bandCleaning, Me.bandFinancial, Me.bandSupersites})
        Me.GridViewPropertySetup.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colID, Me.colMCPropertyName, Me.colBedrooms, Me.colBathrooms, Me.colSleeps, Me.colPool, Me.colSpa, Me.colPropertyClass, Me.colGasFree, Me.colRentalCompliant, Me.colCommunityID, Me.colAcceptCylavioBookings, Me.colAcceptCRSDirectAgentBookings, Me.colGamesRoom, Me.colShowOnMCWebsite, Me.BandedGridColumn1, Me.BandedGridColumn2, Me.BandedGridColumn3, Me.colMinEscrow, Me.colCleaningFee, Me.BandedGridColumn6, Me.BandedGridColumn7, Me.BandedGridColumn8, Me.BandedGridColumn9, Me.BandedGridColumn10, Me.BandedGridColumn11, Me.BandedGridColumn12, Me.BandedGridColumn13, Me.BandedGridColumn4, Me.BandedGridColumn15, Me.BandedGridColumn14, Me.BandedGridColumn5, Me.colCurrency, Me.BandedGridColumn16, Me.BandedGridColumn17, Me.colAOACategory})
        Me.GridViewPropertySetup.CustomizationFormBounds = New System.Drawing.Rectangle(1414, 782, 220, 232)
        Me.GridViewPropertySetup.GridControl = Me.GridProperties
        Me.GridViewPropertySetup.Name = "GridViewPropertySetup"
        Me.GridViewPropertySetup.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewPropertySetup.OptionsView.ColumnAutoWidth = False
        Me.GridViewPropertySetup.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewPropertySetup.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewPropertySetup.OptionsView.ShowGroupPanel = False
        '
        'bandProperty
        '
        Me.bandProperty.Caption = "Property"
        Me.bandProperty.Columns.Add(Me.colID)
        Me.bandProperty.Columns.Add(Me.colMCPropertyName)
        Me.bandProperty.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.bandProperty.MinWidth = 20
        Me.bandProperty.Name = "bandProperty"
        Me.bandProperty.VisibleIndex = 0
        Me.bandProperty.Width = 212
        '
        'colID
        '
        Me.colID.Caption = "ID"
        Me.colID.DisplayFormat.FormatString = "#.#"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowEdit = False
        Me.colID.OptionsColumn.AllowFocus = False
        Me.colID.OptionsColumn.ShowInCustomizationForm = False
        Me.colID.Visible = True
        Me.colID.Width = 64
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.Caption = "Property Name"
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.OptionsColumn.AllowEdit = False
        Me.colMCPropertyName.OptionsColumn.AllowFocus = False
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.Width = 148
        '
        'bandGeneral
        '
        Me.bandGeneral.Caption = "General"
        Me.bandGeneral.Columns.Add(Me.colBedrooms)
        Me.bandGeneral.Columns.Add(Me.BandedGridColumn1)
        Me.bandGeneral.Columns.Add(Me.colBathrooms)
        Me.bandGeneral.Columns.Add(Me.colSleeps)
        Me.bandGeneral.Columns.Add(Me.colPool)
        Me.bandGeneral.Columns.Add(Me.colSpa)
        Me.bandGeneral.Columns.Add(Me.colGamesRoom)
        Me.bandGeneral.Columns.Add(Me.colGasFree)
        Me.bandGeneral.Columns.Add(Me.colAOACategory)
        Me.bandGeneral.Columns.Add(Me.colPropertyClass)
        Me.bandGeneral.Columns.Add(Me.BandedGridColumn5)
        Me.bandGeneral.MinWidth = 20
        Me.bandGeneral.Name = "bandGeneral"
        Me.bandGeneral.VisibleIndex = 1
        Me.bandGeneral.Width = 1022
        '
        'colBedrooms
        '
        Me.colBedrooms.AppearanceCell.Options.UseTextOptions = True
        Me.colBedrooms.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBedrooms.AppearanceHeader.Options.UseTextOptions = True
        Me.colBedrooms.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBedrooms.Caption = "Bedrooms"
        Me.colBedrooms.ColumnEdit = Me.cmbBedsSleeps
        Me.colBedrooms.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBedrooms.FieldName = "Bedrooms"
        Me.colBedrooms.Name = "colBedrooms"
        Me.colBedrooms.Visible = True
        Me.colBedrooms.Width = 105
        '
        'cmbBedsSleeps
        '
        Me.cmbBedsSleeps.AutoHeight = False
        Me.cmbBedsSleeps.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBedsSleeps.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbBedsSleeps.Name = "cmbBedsSleeps"
        Me.cmbBedsSleeps.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.Caption = "Bedroom Config"
        Me.BandedGridColumn1.ColumnEdit = Me.txtEdit25
        Me.BandedGridColumn1.CustomizationCaption = "Bedroom Configuration"
        Me.BandedGridColumn1.FieldName = "BedroomConfiguration"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.Visible = True
        Me.BandedGridColumn1.Width = 124
        '
        'txtEdit25
        '
        Me.txtEdit25.AutoHeight = False
        Me.txtEdit25.MaxLength = 25
        Me.txtEdit25.Name = "txtEdit25"
        '
        'colBathrooms
        '
        Me.colBathrooms.AppearanceCell.Options.UseTextOptions = True
        Me.colBathrooms.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBathrooms.AppearanceHeader.Options.UseTextOptions = True
        Me.colBathrooms.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBathrooms.Caption = "Baths"
        Me.colBathrooms.ColumnEdit = Me.cmbBaths
        Me.colBathrooms.DisplayFormat.FormatString = "#.#"
        Me.colBathrooms.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBathrooms.FieldName = "Bathrooms"
        Me.colBathrooms.Name = "colBathrooms"
        Me.colBathrooms.Visible = True
        Me.colBathrooms.Width = 51
        '
        'cmbBaths
        '
        Me.cmbBaths.AutoHeight = False
        Me.cmbBaths.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBaths.Items.AddRange(New Object() {"1", "1.5", "2", "2.5", "3", "3.5", "4", "4.5", "5", "5.5", "6", "6.5", "7", "7.5", "8", "8.5", "9", "9.5", "10"})
        Me.cmbBaths.Name = "cmbBaths"
        Me.cmbBaths.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colSleeps
        '
        Me.colSleeps.AppearanceCell.Options.UseTextOptions = True
        Me.colSleeps.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSleeps.AppearanceHeader.Options.UseTextOptions = True
        Me.colSleeps.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSleeps.ColumnEdit = Me.cmbBedsSleeps
        Me.colSleeps.FieldName = "Sleeps"
        Me.colSleeps.Name = "colSleeps"
        Me.colSleeps.Visible = True
        Me.colSleeps.Width = 60
        '
        'colPool
        '
        Me.colPool.AppearanceCell.Options.UseTextOptions = True
        Me.colPool.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPool.AppearanceHeader.Options.UseTextOptions = True
        Me.colPool.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPool.Caption = "Pool?"
        Me.colPool.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.colPool.FieldName = "Pool"
        Me.colPool.Name = "colPool"
        Me.colPool.Visible = True
        Me.colPool.Width = 56
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = "Check"
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        Me.RepositoryItemCheckEdit2.ValueChecked = -1
        Me.RepositoryItemCheckEdit2.ValueUnchecked = 0
        '
        'colSpa
        '
        Me.colSpa.AppearanceCell.Options.UseTextOptions = True
        Me.colSpa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSpa.AppearanceHeader.Options.UseTextOptions = True
        Me.colSpa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSpa.Caption = "Spa?"
        Me.colSpa.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.colSpa.FieldName = "Spa"
        Me.colSpa.Name = "colSpa"
        Me.colSpa.Visible = True
        Me.colSpa.Width = 45
        '
        'colGamesRoom
        '
        Me.colGamesRoom.AppearanceCell.Options.UseTextOptions = True
        Me.colGamesRoom.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGamesRoom.AppearanceHeader.Options.UseTextOptions = True
        Me.colGamesRoom.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGamesRoom.Caption = "Games?"
        Me.colGamesRoom.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.colGamesRoom.FieldName = "GamesRoom"
        Me.colGamesRoom.Name = "colGamesRoom"
        Me.colGamesRoom.Visible = True
        Me.colGamesRoom.Width = 59
        '
        'colGasFree
        '
        Me.colGasFree.AppearanceCell.Options.UseTextOptions = True
        Me.colGasFree.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGasFree.AppearanceHeader.Options.UseTextOptions = True
        Me.colGasFree.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGasFree.Caption = "Gas Free?"
        Me.colGasFree.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.colGasFree.FieldName = "GasFree"
        Me.colGasFree.Name = "colGasFree"
        Me.colGasFree.Visible = True
        Me.colGasFree.Width = 78
        '
        'colAOACategory
        '
        Me.colAOACategory.Caption = "AOA Category"
        Me.colAOACategory.ColumnEdit = Me.gleAOACategory
        Me.colAOACategory.FieldName = "AOACategory"
        Me.colAOACategory.Name = "colAOACategory"
        Me.colAOACategory.Visible = True
        Me.colAOACategory.Width = 115
        '
        'gleAOACategory
        '
        Me.gleAOACategory.AutoHeight = False
        Me.gleAOACategory.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleAOACategory.DisplayMember = "Description"
        Me.gleAOACategory.Name = "gleAOACategory"
        Me.gleAOACategory.NullText = "Not specified"
        Me.gleAOACategory.ValueMember = "ID"
        Me.gleAOACategory.View = Me.GridView8
        '
        'GridView8
        '
        Me.GridView8.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn32, Me.GridColumn33, Me.GridColumn34})
        Me.GridView8.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView8.OptionsView.ShowGroupPanel = False
        Me.GridView8.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn34, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "ID"
        Me.GridColumn32.Name = "GridColumn32"
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "AOA Category"
        Me.GridColumn33.FieldName = "Description"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 0
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Rank"
        Me.GridColumn34.FieldName = "Rank"
        Me.GridColumn34.Name = "GridColumn34"
        '
        'colPropertyClass
        '
        Me.colPropertyClass.Caption = "CRS Class"
        Me.colPropertyClass.ColumnEdit = Me.glePropertyClass
        Me.colPropertyClass.FieldName = "PropertyClass"
        Me.colPropertyClass.Name = "colPropertyClass"
        Me.colPropertyClass.Visible = True
        Me.colPropertyClass.Width = 128
        '
        'glePropertyClass
        '
        Me.glePropertyClass.AutoHeight = False
        Me.glePropertyClass.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.glePropertyClass.DisplayMember = "Class"
        Me.glePropertyClass.Name = "glePropertyClass"
        Me.glePropertyClass.ValueMember = "ID"
        Me.glePropertyClass.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Class"
        Me.GridColumn14.FieldName = "Class"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'BandedGridColumn5
        '
        Me.BandedGridColumn5.Caption = "Arrival / Departure Info"
        Me.BandedGridColumn5.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.BandedGridColumn5.FieldName = "ArrivalDepartureDetails"
        Me.BandedGridColumn5.Name = "BandedGridColumn5"
        Me.BandedGridColumn5.Visible = True
        Me.BandedGridColumn5.Width = 201
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'bandLocation
        '
        Me.bandLocation.Caption = "Location"
        Me.bandLocation.Columns.Add(Me.colCommunityID)
        Me.bandLocation.Columns.Add(Me.BandedGridColumn8)
        Me.bandLocation.MinWidth = 20
        Me.bandLocation.Name = "bandLocation"
        Me.bandLocation.VisibleIndex = 2
        Me.bandLocation.Width = 303
        '
        'colCommunityID
        '
        Me.colCommunityID.Caption = "Community"
        Me.colCommunityID.ColumnEdit = Me.gleCommunity
        Me.colCommunityID.FieldName = "CommunityID"
        Me.colCommunityID.Name = "colCommunityID"
        Me.colCommunityID.Visible = True
        Me.colCommunityID.Width = 153
        '
        'gleCommunity
        '
        Me.gleCommunity.AutoHeight = False
    End Sub

End Class
