Partial Class PanelWebGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'GridColumn12
        '
        Me.GridColumn12.OptionsColumn.ShowCaption = False
        Me.GridColumn12.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 0
        '
        'LabelControl63
        '
        Me.LabelControl63.Location = New System.Drawing.Point(11, 178)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl63.TabIndex = 6
        Me.LabelControl63.Text = "Featured Property 4"
        '
        'gleFeaturedProperty4
        '
        Me.gleFeaturedProperty4.EditValue = 0
        Me.gleFeaturedProperty4.Location = New System.Drawing.Point(129, 174)
        Me.gleFeaturedProperty4.Name = "gleFeaturedProperty4"
        Me.gleFeaturedProperty4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.gleFeaturedProperty4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleFeaturedProperty4.Properties.DisplayMember = "PropertyName"
        Me.gleFeaturedProperty4.Properties.NullText = "No property selected"
        Me.gleFeaturedProperty4.Properties.ValueMember = "ID"
        Me.gleFeaturedProperty4.Properties.View = Me.GridView4
        Me.gleFeaturedProperty4.Size = New System.Drawing.Size(163, 20)
        Me.gleFeaturedProperty4.TabIndex = 7
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn11})
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView4.OptionsView.EnableAppearanceOddRow = True
        Me.GridView4.OptionsView.ShowAutoFilterRow = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.GridView4.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn11, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Property"
        Me.GridColumn11.FieldName = "PropertyName"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.ShowCaption = False
        Me.GridColumn11.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        '
        'LabelControl62
        '
        Me.LabelControl62.Location = New System.Drawing.Point(11, 204)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl62.TabIndex = 4
        Me.LabelControl62.Text = "Featured Property 5"
        '
        'gleFeaturedProperty5
        '
        Me.gleFeaturedProperty5.EditValue = 0
        Me.gleFeaturedProperty5.Location = New System.Drawing.Point(129, 200)
        Me.gleFeaturedProperty5.Name = "gleFeaturedProperty5"
        Me.gleFeaturedProperty5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.gleFeaturedProperty5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleFeaturedProperty5.Properties.DisplayMember = "PropertyName"
        Me.gleFeaturedProperty5.Properties.NullText = "No property selected"
        Me.gleFeaturedProperty5.Properties.ValueMember = "ID"
        Me.gleFeaturedProperty5.Properties.View = Me.GridView3
        Me.gleFeaturedProperty5.Size = New System.Drawing.Size(163, 20)
        Me.gleFeaturedProperty5.TabIndex = 5
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView3.OptionsView.EnableAppearanceOddRow = True
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn10, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Property"
        Me.GridColumn10.FieldName = "PropertyName"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.ShowCaption = False
        Me.GridColumn10.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        '
        'LabelControl61
        '
        Me.LabelControl61.Location = New System.Drawing.Point(11, 230)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl61.TabIndex = 2
        Me.LabelControl61.Text = "Featured Property 6"
        '
        'gleFeaturedProperty6
        '
        Me.gleFeaturedProperty6.EditValue = 0
        Me.gleFeaturedProperty6.Location = New System.Drawing.Point(129, 226)
        Me.gleFeaturedProperty6.Name = "gleFeaturedProperty6"
        Me.gleFeaturedProperty6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.gleFeaturedProperty6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleFeaturedProperty6.Properties.DisplayMember = "PropertyName"
        Me.gleFeaturedProperty6.Properties.NullText = "No property selected"
        Me.gleFeaturedProperty6.Properties.ValueMember = "ID"
        Me.gleFeaturedProperty6.Properties.View = Me.GridView2
        Me.gleFeaturedProperty6.Size = New System.Drawing.Size(163, 20)
        Me.gleFeaturedProperty6.TabIndex = 3
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn8, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Property"
        Me.GridColumn8.FieldName = "PropertyName"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.ShowCaption = False
        Me.GridColumn8.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        '
        'LabelControl60
        '
        Me.LabelControl60.Location = New System.Drawing.Point(11, 100)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl60.TabIndex = 0
        Me.LabelControl60.Text = "Featured Property 1"
        '
        'gleFeaturedProperty1
        '
        Me.gleFeaturedProperty1.EditValue = 0
        Me.gleFeaturedProperty1.Location = New System.Drawing.Point(129, 96)
        Me.gleFeaturedProperty1.Name = "gleFeaturedProperty1"
        Me.gleFeaturedProperty1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.gleFeaturedProperty1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleFeaturedProperty1.Properties.DisplayMember = "PropertyName"
        Me.gleFeaturedProperty1.Properties.NullText = "No property selected"
        Me.gleFeaturedProperty1.Properties.ValueMember = "ID"
        Me.gleFeaturedProperty1.Properties.View = Me.GridView1
        Me.gleFeaturedProperty1.Size = New System.Drawing.Size(163, 20)
        Me.gleFeaturedProperty1.TabIndex = 1
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn7, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Property"
        Me.GridColumn7.FieldName = "MCPropertyName"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.ShowCaption = False
        Me.GridColumn7.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        '
        'tbCurrencies
        '
        Me.tbCurrencies.Controls.Add(Me.GroupControl5)
        Me.tbCurrencies.Controls.Add(Me.PanelControl3)
        Me.tbCurrencies.Image = My.Resources.Resources.IcoCurrencySymbol16px
        Me.tbCurrencies.Name = "tbCurrencies"
        Me.tbCurrencies.Size = New System.Drawing.Size(1211, 793)
        Me.tbCurrencies.Text = "Currencies"
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.ckHP_ShowCurrencyDropdown)
        Me.GroupControl5.Controls.Add(Me.LabelControl37)
        Me.GroupControl5.Controls.Add(Me.gleBaseCurrency)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl5.Location = New System.Drawing.Point(392, 0)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(819, 793)
        Me.GroupControl5.TabIndex = 10
        Me.GroupControl5.Text = "Currency Settings"
        '
        'ckHP_ShowCurrencyDropdown
        '
        Me.ckHP_ShowCurrencyDropdown.Location = New System.Drawing.Point(18, 85)
        Me.ckHP_ShowCurrencyDropdown.Name = "ckHP_ShowCurrencyDropdown"
        Me.ckHP_ShowCurrencyDropdown.Properties.Caption = "Show currency drop-down on website?"
        Me.ckHP_ShowCurrencyDropdown.Size = New System.Drawing.Size(327, 19)
        Me.ckHP_ShowCurrencyDropdown.TabIndex = 2
        '
        'LabelControl37
        '
        Me.LabelControl37.Location = New System.Drawing.Point(17, 51)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl37.TabIndex = 0
        Me.LabelControl37.Text = "Default currency"
        '
        'gleBaseCurrency
        '
        Me.gleBaseCurrency.EditValue = "<Null>"
        Me.gleBaseCurrency.Location = New System.Drawing.Point(160, 48)
        Me.gleBaseCurrency.Name = "gleBaseCurrency"
        Me.gleBaseCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleBaseCurrency.Properties.DisplayMember = "Name"
        Me.gleBaseCurrency.Properties.ValueMember = "Code"
        Me.gleBaseCurrency.Properties.View = Me.GridLookUpEdit1View
        Me.gleBaseCurrency.Size = New System.Drawing.Size(185, 20)
        Me.gleBaseCurrency.TabIndex = 1
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceOddRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowAutoFilterRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Code"
        Me.GridColumn1.FieldName = "Code"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.FixedWidth = True
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 50
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Name"
        Me.GridColumn2.FieldName = "Name"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 350
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.GridExchangeRates)
        Me.PanelControl3.Controls.Add(Me.PanelControl4)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(392, 793)
        Me.PanelControl3.TabIndex = 9
        '
        'GridExchangeRates
        '
        Me.GridExchangeRates.DataSource = Me.BSExchangeRate
        Me.GridExchangeRates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridExchangeRates.Location = New System.Drawing.Point(0, 0)
        Me.GridExchangeRates.MainView = Me.GridViewExchangeRates
        Me.GridExchangeRates.Name = "GridExchangeRates"
        Me.GridExchangeRates.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gleCurrencies})
        Me.GridExchangeRates.Size = New System.Drawing.Size(392, 749)
        Me.GridExchangeRates.TabIndex = 2
        Me.GridExchangeRates.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewExchangeRates})
        '
        'GridViewExchangeRates
        '
        Me.GridViewExchangeRates.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFromCurrency, Me.colToCurrency, Me.colRate, Me.GridColumn9})
        Me.GridViewExchangeRates.GridControl = Me.GridExchangeRates
        Me.GridViewExchangeRates.Name = "GridViewExchangeRates"
        Me.GridViewExchangeRates.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDownFocused
        Me.GridViewExchangeRates.OptionsCustomization.AllowGroup = False
        Me.GridViewExchangeRates.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewExchangeRates.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewExchangeRates.OptionsView.ShowGroupPanel = False
        '
        'colFromCurrency
        '
        Me.colFromCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.colFromCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colFromCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.colFromCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colFromCurrency.Caption = "From"
        Me.colFromCurrency.ColumnEdit = Me.gleCurrencies
        Me.colFromCurrency.FieldName = "FromCurrency"
        Me.colFromCurrency.Name = "colFromCurrency"
        Me.colFromCurrency.Visible = True
        Me.colFromCurrency.VisibleIndex = 0
        Me.colFromCurrency.Width = 123
        '
        'gleCurrencies
        '
        Me.gleCurrencies.AutoHeight = False
        Me.gleCurrencies.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleCurrencies.DisplayMember = "Name"
        Me.gleCurrencies.Name = "gleCurrencies"
        Me.gleCurrencies.ValueMember = "Code"
        Me.gleCurrencies.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowAutoFilterRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Code"
        Me.GridColumn3.FieldName = "Code"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.FixedWidth = True
        Me.GridColumn3.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 50
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Name"
        Me.GridColumn4.FieldName = "Name"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 333
        '
        'colToCurrency
        '
        Me.colToCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.colToCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colToCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.colToCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colToCurrency.Caption = "To"
        Me.colToCurrency.ColumnEdit = Me.gleCurrencies
        Me.colToCurrency.FieldName = "ToCurrency"
        Me.colToCurrency.Name = "colToCurrency"
        Me.colToCurrency.Visible = True
        Me.colToCurrency.VisibleIndex = 1
        Me.colToCurrency.Width = 123
        '
        'colRate
        '
        Me.colRate.AppearanceCell.Options.UseTextOptions = True
        Me.colRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colRate.AppearanceHeader.Options.UseTextOptions = True
        Me.colRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colRate.Caption = "Rate"
        Me.colRate.DisplayFormat.FormatString = "0.000"
        Me.colRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRate.FieldName = "Rate"
        Me.colRate.Name = "colRate"
        Me.colRate.OptionsColumn.AllowEdit = False
        Me.colRate.OptionsColumn.FixedWidth = True
        Me.colRate.Visible = True
        Me.colRate.VisibleIndex = 2
        Me.colRate.Width = 80
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn9.Caption = "Default"
        Me.GridColumn9.FieldName = "UserDefault"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsColumn.AllowFocus = False
        Me.GridColumn9.OptionsColumn.FixedWidth = True
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 3
        Me.GridColumn9.Width = 60
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.btnAddNewCurrencyConversion)
        Me.PanelControl4.Controls.Add(Me.btnRemoveCurrencyConversion)
        Me.PanelControl4.Controls.Add(Me.btnMakeDefault)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl4.Location = New System.Drawing.Point(0, 749)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(392, 44)
        Me.PanelControl4.TabIndex = 9
        '
        'btnAddNewCurrencyConversion
        '
        Me.btnAddNewCurrencyConversion.Image = My.Resources.Resources.navAddBatch16
        Me.btnAddNewCurrencyConversion.Location = New System.Drawing.Point(201, 6)
        Me.btnAddNewCurrencyConversion.Name = "btnAddNewCurrencyConversion"
        Me.btnAddNewCurrencyConversion.Size = New System.Drawing.Size(59, 29)
        Me.btnAddNewCurrencyConversion.TabIndex = 4
        Me.btnAddNewCurrencyConversion.Text = "Add"
        '
        'btnRemoveCurrencyConversion
        '
        Me.btnRemoveCurrencyConversion.Image = My.Resources.Resources.navCancel16
        Me.btnRemoveCurrencyConversion.Location = New System.Drawing.Point(8, 6)
        Me.btnRemoveCurrencyConversion.Name = "btnRemoveCurrencyConversion"
        Me.btnRemoveCurrencyConversion.Size = New System.Drawing.Size(59, 29)
        Me.btnRemoveCurrencyConversion.TabIndex = 5
        Me.btnRemoveCurrencyConversion.Text = "Delete"
        '
        'btnMakeDefault
        '
        Me.btnMakeDefault.Image = My.Resources.Resources.navAttach16
        Me.btnMakeDefault.Location = New System.Drawing.Point(81, 6)
        Me.btnMakeDefault.Name = "btnMakeDefault"
        Me.btnMakeDefault.Size = New System.Drawing.Size(94, 29)
        Me.btnMakeDefault.TabIndex = 8
        Me.btnMakeDefault.Text = "Make default"
        '
        'tbTopMenuSettings
        '
        Me.tbTopMenuSettings.Controls.Add(Me.XtraScrollableControl1)
        Me.tbTopMenuSettings.Controls.Add(Me.PanelControl1)
        Me.tbTopMenuSettings.Image = My.Resources.Resources.navSavedEnquiries16px
        Me.tbTopMenuSettings.Name = "tbTopMenuSettings"
        Me.tbTopMenuSettings.Size = New System.Drawing.Size(1211, 793)
        Me.tbTopMenuSettings.Text = "Top Menu Settings"
        '
        'tbAdvancedSettings
        '
        Me.tbAdvancedSettings.Controls.Add(Me.tabAdvancedSettings)
        Me.tbAdvancedSettings.Image = My.Resources.Resources.navImageSettings16
        Me.tbAdvancedSettings.Name = "tbAdvancedSettings"
        Me.tbAdvancedSettings.Size = New System.Drawing.Size(1211, 793)
        Me.tbAdvancedSettings.Text = "Advanced Settings"
        '
        'tabAdvancedSettings
        '
        Me.tabAdvancedSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabAdvancedSettings.Location = New System.Drawing.Point(0, 0)
        Me.tabAdvancedSettings.Name = "tabAdvancedSettings"
        Me.tabAdvancedSettings.SelectedTabPage = Me.XtraTabPage3
        Me.tabAdvancedSettings.Size = New System.Drawing.Size(1211, 793)
        Me.tabAdvancedSettings.TabIndex = 12
        Me.tabAdvancedSettings.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage3, Me.XtraTabPage4, Me.tabTopLeftDatePicker, Me.tbLocations, Me.tbGallery})
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.GroupControl21)
        Me.XtraTabPage3.Controls.Add(Me.GroupControl20)
        Me.XtraTabPage3.Controls.Add(Me.GroupControl19)
        Me.XtraTabPage3.Controls.Add(Me.GroupControl18)
        Me.XtraTabPage3.Controls.Add(Me.GroupControl17)
        Me.XtraTabPage3.Controls.Add(Me.GroupControl16)
        Me.XtraTabPage3.Image = My.Resources.Resources.navImageSettings16
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(1206, 764)
        Me.XtraTabPage3.Text = "General"
        '
        'radHP_PropertyChooserVisibility
        '
        Me.radHP_PropertyChooserVisibility.Location = New System.Drawing.Point(5, 24)
        Me.radHP_PropertyChooserVisibility.Name = "radHP_PropertyChooserVisibility"
        Me.radHP_PropertyChooserVisibility.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Off"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Homepage only"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Every page")})
        Me.radHP_PropertyChooserVisibility.Size = New System.Drawing.Size(157, 62)
        Me.radHP_PropertyChooserVisibility.TabIndex = 44
        '
        'LabelControl94
        '
        Me.LabelControl94.Location = New System.Drawing.Point(18, 150)
        Me.LabelControl94.Name = "LabelControl94"
        Me.LabelControl94.Size = New System.Drawing.Size(106, 13)
        Me.LabelControl94.TabIndex = 43
        Me.LabelControl94.Text = "Page Header BG Color"
        '
        'colHP_HeaderBGColor
        '
        Me.colHP_HeaderBGColor.EditValue = System.Drawing.Color.Empty
        Me.colHP_HeaderBGColor.Location = New System.Drawing.Point(154, 147)
        Me.colHP_HeaderBGColor.Name = "colHP_HeaderBGColor"
        Me.colHP_HeaderBGColor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        Me.colHP_HeaderBGColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.colHP_HeaderBGColor.Properties.StoreColorAsInteger = True
        Me.colHP_HeaderBGColor.Size = New System.Drawing.Size(131, 20)
        Me.colHP_HeaderBGColor.TabIndex = 42
        '
        'txtHP_TopSpacerHeight
        '
        Me.txtHP_TopSpacerHeight.Location = New System.Drawing.Point(178, 83)
        Me.txtHP_TopSpacerHeight.Name = "txtHP_TopSpacerHeight"
        Me.txtHP_TopSpacerHeight.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHP_TopSpacerHeight.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtHP_TopSpacerHeight.Size = New System.Drawing.Size(63, 20)
        Me.txtHP_TopSpacerHeight.TabIndex = 41
        '
        'LabelControl93
        '
        Me.LabelControl93.Location = New System.Drawing.Point(18, 86)
        Me.LabelControl93.Name = "LabelControl93"
        Me.LabelControl93.Size = New System.Drawing.Size(153, 13)
        Me.LabelControl93.TabIndex = 40
        Me.LabelControl93.Text = "Top horizonal spacer row height"
        '
        'LabelControl90
        '
        Me.LabelControl90.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl90.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl90.Location = New System.Drawing.Point(18, 172)
        Me.LabelControl90.Name = "LabelControl90"
        Me.LabelControl90.Size = New System.Drawing.Size(119, 31)
        Me.LabelControl90.TabIndex = 39
        Me.LabelControl90.Text = "'Selected Property' bar BG Color"
        '
        'colHP_SelectedPropertyBarBGColor
        '
        Me.colHP_SelectedPropertyBarBGColor.EditValue = System.Drawing.Color.Empty
        Me.colHP_SelectedPropertyBarBGColor.Location = New System.Drawing.Point(154, 173)
        Me.colHP_SelectedPropertyBarBGColor.Name = "colHP_SelectedPropertyBarBGColor"
        Me.colHP_SelectedPropertyBarBGColor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        Me.colHP_SelectedPropertyBarBGColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.colHP_SelectedPropertyBarBGColor.Properties.StoreColorAsInteger = True
        Me.colHP_SelectedPropertyBarBGColor.Size = New System.Drawing.Size(131, 20)
        Me.colHP_SelectedPropertyBarBGColor.TabIndex = 38
        '
        'LabelControl91
        '
        Me.LabelControl91.Location = New System.Drawing.Point(18, 202)
        Me.LabelControl91.Name = "LabelControl91"
        Me.LabelControl91.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl91.TabIndex = 37
        Me.LabelControl91.Text = "Page Content BG Color"
        '
        'colHP_InnerPageBGColor
        '
        Me.colHP_InnerPageBGColor.EditValue = System.Drawing.Color.Empty
        Me.colHP_InnerPageBGColor.Location = New System.Drawing.Point(154, 199)
        Me.colHP_InnerPageBGColor.Name = "colHP_InnerPageBGColor"
        Me.colHP_InnerPageBGColor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        Me.colHP_InnerPageBGColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.colHP_InnerPageBGColor.Properties.StoreColorAsInteger = True
        Me.colHP_InnerPageBGColor.Size = New System.Drawing.Size(131, 20)
        Me.colHP_InnerPageBGColor.TabIndex = 36
        '
        'LabelControl92
        '
        Me.LabelControl92.Location = New System.Drawing.Point(18, 124)
        Me.LabelControl92.Name = "LabelControl92"
        Me.LabelControl92.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl92.TabIndex = 35
        Me.LabelControl92.Text = "<Body> BG Color"
        '
        'colHP_MainPageBGColor
        '
        Me.colHP_MainPageBGColor.EditValue = System.Drawing.Color.Empty
        Me.colHP_MainPageBGColor.Location = New System.Drawing.Point(154, 121)
        Me.colHP_MainPageBGColor.Name = "colHP_MainPageBGColor"
        Me.colHP_MainPageBGColor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        Me.colHP_MainPageBGColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.colHP_MainPageBGColor.Properties.StoreColorAsInteger = True
        Me.colHP_MainPageBGColor.Size = New System.Drawing.Size(131, 20)
        Me.colHP_MainPageBGColor.TabIndex = 34
        '
        'ckHideAllTopHeaders
        '
        Me.ckHideAllTopHeaders.Location = New System.Drawing.Point(8, 76)
        Me.ckHideAllTopHeaders.Name = "ckHideAllTopHeaders"
        Me.ckHideAllTopHeaders.Properties.Caption = "Hide all top / bottom headers?"
        Me.ckHideAllTopHeaders.Size = New System.Drawing.Size(183, 19)
        Me.ckHideAllTopHeaders.TabIndex = 33
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(9, 27)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl21.TabIndex = 0
        Me.LabelControl21.Text = "Page Width"
        '
        'ckTopMenuOnTop
        '
        Me.ckTopMenuOnTop.Location = New System.Drawing.Point(8, 53)
        Me.ckTopMenuOnTop.Name = "ckTopMenuOnTop"
        Me.ckTopMenuOnTop.Properties.Caption = "Menu above banner?"
        Me.ckTopMenuOnTop.Size = New System.Drawing.Size(128, 19)
        Me.ckTopMenuOnTop.TabIndex = 32
        '
        'LabelControl35
        '
        Me.LabelControl35.Location = New System.Drawing.Point(216, 362)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl35.TabIndex = 31
        Me.LabelControl35.Text = "0 = no border"
        '
        'radMenuLocation
        '
        Me.radMenuLocation.Location = New System.Drawing.Point(5, 24)
        Me.radMenuLocation.Name = "radMenuLocation"
        Me.radMenuLocation.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Top"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Left")})
        Me.radMenuLocation.Size = New System.Drawing.Size(131, 26)
        Me.radMenuLocation.TabIndex = 6
        '
        'cmbPageBorderWidth
        '
        Me.cmbPageBorderWidth.EditValue = 1
        Me.cmbPageBorderWidth.Location = New System.Drawing.Point(154, 359)
        Me.cmbPageBorderWidth.Name = "cmbPageBorderWidth"
        Me.cmbPageBorderWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPageBorderWidth.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbPageBorderWidth.Size = New System.Drawing.Size(47, 20)
        Me.cmbPageBorderWidth.TabIndex = 30
        '
        'txtLeftColumnWidth
        '
        Me.txtLeftColumnWidth.Location = New System.Drawing.Point(114, 78)
        Me.txtLeftColumnWidth.Name = "txtLeftColumnWidth"
        Me.txtLeftColumnWidth.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLeftColumnWidth.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtLeftColumnWidth.Size = New System.Drawing.Size(63, 20)
        Me.txtLeftColumnWidth.TabIndex = 3
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(18, 362)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl34.TabIndex = 29
        Me.LabelControl34.Text = "Page border width"
        '
        'ckShowPoolHeatOnDatePicker
        '
        Me.ckShowPoolHeatOnDatePicker.Location = New System.Drawing.Point(8, 93)
        Me.ckShowPoolHeatOnDatePicker.Name = "ckShowPoolHeatOnDatePicker"
        Me.ckShowPoolHeatOnDatePicker.Properties.Appearance.Options.UseTextOptions = True
        Me.ckShowPoolHeatOnDatePicker.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ckShowPoolHeatOnDatePicker.Properties.AutoHeight = False
        Me.ckShowPoolHeatOnDatePicker.Properties.Caption = "Show pool heat option on date picker (only applies when located at top)"
        Me.ckShowPoolHeatOnDatePicker.Size = New System.Drawing.Size(209, 35)
        Me.ckShowPoolHeatOnDatePicker.TabIndex = 7
        '
        'LabelControl33
        '
        Me.LabelControl33.Location = New System.Drawing.Point(18, 337)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl33.TabIndex = 28
        Me.LabelControl33.Text = "Page border color"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(9, 79)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl22.TabIndex = 2
        Me.LabelControl22.Text = "Left Column Width"
        '
        'colHP_PageBorderColor
        '
        Me.colHP_PageBorderColor.EditValue = System.Drawing.Color.Empty
        Me.colHP_PageBorderColor.Location = New System.Drawing.Point(154, 334)
        Me.colHP_PageBorderColor.Name = "colHP_PageBorderColor"
        Me.colHP_PageBorderColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.colHP_PageBorderColor.Properties.StoreColorAsInteger = True
        Me.colHP_PageBorderColor.Size = New System.Drawing.Size(131, 20)
        Me.colHP_PageBorderColor.TabIndex = 27
        '
        'txtHP_MenuRowBGHeight
        '
        Me.txtHP_MenuRowBGHeight.Location = New System.Drawing.Point(178, 57)
        Me.txtHP_MenuRowBGHeight.Name = "txtHP_MenuRowBGHeight"
        Me.txtHP_MenuRowBGHeight.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHP_MenuRowBGHeight.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtHP_MenuRowBGHeight.Size = New System.Drawing.Size(63, 20)
        Me.txtHP_MenuRowBGHeight.TabIndex = 26
        '
        'txtPageWidth
        '
        Me.txtPageWidth.Location = New System.Drawing.Point(114, 26)
        Me.txtPageWidth.Name = "txtPageWidth"
        Me.txtPageWidth.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPageWidth.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPageWidth.Size = New System.Drawing.Size(63, 20)
        Me.txtPageWidth.TabIndex = 1
        '
        'LabelControl32
        '
        Me.LabelControl32.Location = New System.Drawing.Point(18, 60)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(150, 13)
        Me.LabelControl32.TabIndex = 25
        Me.LabelControl32.Text = "Top menu row additional height"
        '
        'radDatePickerLocation
        '
        Me.radDatePickerLocation.Location = New System.Drawing.Point(29, 41)
        Me.radDatePickerLocation.Name = "radDatePickerLocation"
        Me.radDatePickerLocation.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "None"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Top"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Left")})
        Me.radDatePickerLocation.Size = New System.Drawing.Size(83, 70)
        Me.radDatePickerLocation.TabIndex = 9
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(18, 299)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl31.TabIndex = 24
        Me.LabelControl31.Text = "Menu selected text"
        '
        'txtLeftPaddingWidth
        '
        Me.txtLeftPaddingWidth.Location = New System.Drawing.Point(114, 52)
        Me.txtLeftPaddingWidth.Name = "txtLeftPaddingWidth"
        Me.txtLeftPaddingWidth.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLeftPaddingWidth.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtLeftPaddingWidth.Size = New System.Drawing.Size(63, 20)
        Me.txtLeftPaddingWidth.TabIndex = 11
        '
        'colHP_MenuItemTextColorSelected
        '
        Me.colHP_MenuItemTextColorSelected.EditValue = System.Drawing.Color.Empty
        Me.colHP_MenuItemTextColorSelected.Location = New System.Drawing.Point(154, 296)
    End Sub

End Class
