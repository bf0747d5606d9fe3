Partial Class PanelGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelGeneralSettings))
        '
        'gleCommunity
        '
        Me.gleCommunity.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleCommunity.DisplayMember = "Community"
        Me.gleCommunity.Name = "gleCommunity"
        Me.gleCommunity.ValueMember = "ID"
        Me.gleCommunity.View = Me.GridView3
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn16})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Community"
        Me.GridColumn16.FieldName = "Community"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 0
        '
        'BandedGridColumn8
        '
        Me.BandedGridColumn8.Caption = "Tax Location"
        Me.BandedGridColumn8.ColumnEdit = Me.gleTaxLocation
        Me.BandedGridColumn8.FieldName = "PropertyTaxRateLocation"
        Me.BandedGridColumn8.Name = "BandedGridColumn8"
        Me.BandedGridColumn8.Visible = True
        Me.BandedGridColumn8.Width = 150
        '
        'gleTaxLocation
        '
        Me.gleTaxLocation.AutoHeight = False
        Me.gleTaxLocation.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleTaxLocation.DisplayMember = "Location"
        Me.gleTaxLocation.Name = "gleTaxLocation"
        Me.gleTaxLocation.PopupFormSize = New System.Drawing.Size(300, 0)
        Me.gleTaxLocation.ValueMember = "ID"
        Me.gleTaxLocation.View = Me.GridView4
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20})
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsCustomization.AllowFilter = False
        Me.GridView4.OptionsCustomization.AllowGroup = False
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Location"
        Me.GridColumn17.FieldName = "Location"
        Me.GridColumn17.MinWidth = 150
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 0
        Me.GridColumn17.Width = 150
        '
        'GridColumn18
        '
        Me.GridColumn18.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.Caption = "Sales Tax"
        Me.GridColumn18.FieldName = "SalesTax"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 1
        Me.GridColumn18.Width = 50
        '
        'GridColumn19
        '
        Me.GridColumn19.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn19.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn19.Caption = "Tourist Tax"
        Me.GridColumn19.FieldName = "TouristTax"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 2
        Me.GridColumn19.Width = 50
        '
        'GridColumn20
        '
        Me.GridColumn20.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn20.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn20.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn20.Caption = "Total Tax"
        Me.GridColumn20.FieldName = "TotalTaxPercent"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 3
        Me.GridColumn20.Width = 50
        '
        'bandWebsite
        '
        Me.bandWebsite.Caption = "Website"
        Me.bandWebsite.Columns.Add(Me.colShowOnMCWebsite)
        Me.bandWebsite.Columns.Add(Me.BandedGridColumn13)
        Me.bandWebsite.Columns.Add(Me.BandedGridColumn12)
        Me.bandWebsite.Columns.Add(Me.BandedGridColumn9)
        Me.bandWebsite.Columns.Add(Me.BandedGridColumn10)
        Me.bandWebsite.Columns.Add(Me.BandedGridColumn11)
        Me.bandWebsite.Columns.Add(Me.BandedGridColumn7)
        Me.bandWebsite.Columns.Add(Me.BandedGridColumn4)
        Me.bandWebsite.Columns.Add(Me.BandedGridColumn15)
        Me.bandWebsite.Columns.Add(Me.BandedGridColumn14)
        Me.bandWebsite.MinWidth = 20
        Me.bandWebsite.Name = "bandWebsite"
        Me.bandWebsite.VisibleIndex = 3
        Me.bandWebsite.Width = 1610
        '
        'colShowOnMCWebsite
        '
        Me.colShowOnMCWebsite.AppearanceCell.Options.UseTextOptions = True
        Me.colShowOnMCWebsite.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colShowOnMCWebsite.AppearanceHeader.Options.UseTextOptions = True
        Me.colShowOnMCWebsite.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colShowOnMCWebsite.Caption = "Show on Website?"
        Me.colShowOnMCWebsite.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.colShowOnMCWebsite.FieldName = "ShowOnMCWebsite"
        Me.colShowOnMCWebsite.Name = "colShowOnMCWebsite"
        Me.colShowOnMCWebsite.Visible = True
        Me.colShowOnMCWebsite.Width = 136
        '
        'BandedGridColumn13
        '
        Me.BandedGridColumn13.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn13.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn13.AppearanceHeader.Options.UseTextOptions = True
        Me.BandedGridColumn13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn13.Caption = "Show Quoter?"
        Me.BandedGridColumn13.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.BandedGridColumn13.FieldName = "HP_ShowQuoter"
        Me.BandedGridColumn13.Name = "BandedGridColumn13"
        Me.BandedGridColumn13.Visible = True
        Me.BandedGridColumn13.Width = 100
        '
        'BandedGridColumn12
        '
        Me.BandedGridColumn12.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn12.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn12.AppearanceHeader.Options.UseTextOptions = True
        Me.BandedGridColumn12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn12.Caption = "Show Rates List?"
        Me.BandedGridColumn12.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.BandedGridColumn12.FieldName = "HP_ShowRates"
        Me.BandedGridColumn12.Name = "BandedGridColumn12"
        Me.BandedGridColumn12.Visible = True
        Me.BandedGridColumn12.Width = 125
        '
        'BandedGridColumn9
        '
        Me.BandedGridColumn9.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn9.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn9.AppearanceHeader.Options.UseTextOptions = True
        Me.BandedGridColumn9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn9.Caption = "Show Availability Calendar?"
        Me.BandedGridColumn9.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.BandedGridColumn9.FieldName = "HP_ShowAvailability"
        Me.BandedGridColumn9.Name = "BandedGridColumn9"
        Me.BandedGridColumn9.Visible = True
        Me.BandedGridColumn9.Width = 174
        '
        'BandedGridColumn10
        '
        Me.BandedGridColumn10.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn10.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn10.AppearanceHeader.Options.UseTextOptions = True
        Me.BandedGridColumn10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn10.Caption = "Calendar Rows"
        Me.BandedGridColumn10.ColumnEdit = Me.spinCalendarRows
        Me.BandedGridColumn10.FieldName = "HP_CalendarRows"
        Me.BandedGridColumn10.Name = "BandedGridColumn10"
        Me.BandedGridColumn10.Visible = True
        Me.BandedGridColumn10.Width = 115
        '
        'spinCalendarRows
        '
        Me.spinCalendarRows.AutoHeight = False
        Me.spinCalendarRows.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.spinCalendarRows.IsFloatValue = False
        Me.spinCalendarRows.Mask.EditMask = "N00"
        Me.spinCalendarRows.MaxValue = New Decimal(New Integer() {6, 0, 0, 0})
        Me.spinCalendarRows.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinCalendarRows.Name = "spinCalendarRows"
        Me.spinCalendarRows.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'BandedGridColumn11
        '
        Me.BandedGridColumn11.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn11.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn11.AppearanceHeader.Options.UseTextOptions = True
        Me.BandedGridColumn11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn11.Caption = "Calendar Columns"
        Me.BandedGridColumn11.ColumnEdit = Me.spinCalendarCols
        Me.BandedGridColumn11.FieldName = "HP_CalendarColumns"
        Me.BandedGridColumn11.Name = "BandedGridColumn11"
        Me.BandedGridColumn11.Visible = True
        Me.BandedGridColumn11.Width = 126
        '
        'spinCalendarCols
        '
        Me.spinCalendarCols.AutoHeight = False
        Me.spinCalendarCols.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.spinCalendarCols.IsFloatValue = False
        Me.spinCalendarCols.Mask.EditMask = "N00"
        Me.spinCalendarCols.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.spinCalendarCols.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinCalendarCols.Name = "spinCalendarCols"
        '
        'BandedGridColumn7
        '
        Me.BandedGridColumn7.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn7.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn7.AppearanceHeader.Options.UseTextOptions = True
        Me.BandedGridColumn7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn7.Caption = "Can Owner Edit Web Property Details?"
        Me.BandedGridColumn7.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.BandedGridColumn7.FieldName = "MCAllowOwnerToEditDetails"
        Me.BandedGridColumn7.Name = "BandedGridColumn7"
        Me.BandedGridColumn7.ToolTip = "Ticking here will allow the owner to modify the property descriptions and photos" & _
            " that appear online."
        Me.BandedGridColumn7.Visible = True
        Me.BandedGridColumn7.Width = 234
        '
        'BandedGridColumn4
        '
        Me.BandedGridColumn4.Caption = "External Property Details Link"
        Me.BandedGridColumn4.ColumnEdit = Me.txt100
        Me.BandedGridColumn4.FieldName = "ExternalLink"
        Me.BandedGridColumn4.Name = "BandedGridColumn4"
        Me.BandedGridColumn4.Visible = True
        Me.BandedGridColumn4.Width = 200
        '
        'txt100
        '
        Me.txt100.AutoHeight = False
        Me.txt100.MaxLength = 100
        Me.txt100.Name = "txt100"
        '
        'BandedGridColumn15
        '
        Me.BandedGridColumn15.Caption = "External Contact Link"
        Me.BandedGridColumn15.ColumnEdit = Me.txt100
        Me.BandedGridColumn15.FieldName = "ExternalContactLink"
        Me.BandedGridColumn15.Name = "BandedGridColumn15"
        Me.BandedGridColumn15.Visible = True
        Me.BandedGridColumn15.Width = 200
        '
        'BandedGridColumn14
        '
        Me.BandedGridColumn14.Caption = "External 'Book Now' Link"
        Me.BandedGridColumn14.ColumnEdit = Me.txt100
        Me.BandedGridColumn14.FieldName = "ExternalBookNowLink"
        Me.BandedGridColumn14.Name = "BandedGridColumn14"
        Me.BandedGridColumn14.Visible = True
        Me.BandedGridColumn14.Width = 200
        '
        'bandCleaning
        '
        Me.bandCleaning.Caption = "Cleaning"
        Me.bandCleaning.Columns.Add(Me.BandedGridColumn2)
        Me.bandCleaning.Columns.Add(Me.colCleaningFee)
        Me.bandCleaning.Columns.Add(Me.BandedGridColumn16)
        Me.bandCleaning.MinWidth = 20
        Me.bandCleaning.Name = "bandCleaning"
        Me.bandCleaning.VisibleIndex = 4
        Me.bandCleaning.Width = 342
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.BandedGridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn2.Caption = "Force Clean?"
        Me.BandedGridColumn2.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.BandedGridColumn2.FieldName = "ForceClean"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.ToolTip = resources.GetString("BandedGridColumn2.ToolTip")
        Me.BandedGridColumn2.Visible = True
        Me.BandedGridColumn2.Width = 109
        '
        'colCleaningFee
        '
        Me.colCleaningFee.Caption = "Cleaning Fee"
        Me.colCleaningFee.ColumnEdit = Me.txtDecimal
        Me.colCleaningFee.DisplayFormat.FormatString = "#.00"
        Me.colCleaningFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCleaningFee.FieldName = "MC_CleaningFee"
        Me.colCleaningFee.Name = "colCleaningFee"
        Me.colCleaningFee.ToolTip = "Set to 0 to use the default, otherwise enter the cleaning fee for this property"
        Me.colCleaningFee.Visible = True
        Me.colCleaningFee.Width = 103
        '
        'txtDecimal
        '
        Me.txtDecimal.AutoHeight = False
        Me.txtDecimal.Mask.EditMask = "n2"
        Me.txtDecimal.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDecimal.Name = "txtDecimal"
        '
        'BandedGridColumn16
        '
        Me.BandedGridColumn16.Caption = "Default Cleaner"
        Me.BandedGridColumn16.ColumnEdit = Me.glePropertyDefaultCleaner
        Me.BandedGridColumn16.FieldName = "DefaultCleaner"
        Me.BandedGridColumn16.Name = "BandedGridColumn16"
        Me.BandedGridColumn16.ToolTip = "This overrides the global default cleaner. If you do not select a cleaner here th" & _
            "en the global default cleaner will be used (as set in the 'Cleans' tab)"
        Me.BandedGridColumn16.Visible = True
        Me.BandedGridColumn16.Width = 130
        '
        'glePropertyDefaultCleaner
        '
        Me.glePropertyDefaultCleaner.AutoHeight = False
        Me.glePropertyDefaultCleaner.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.glePropertyDefaultCleaner.DataSource = Me.BSCleaners
        Me.glePropertyDefaultCleaner.DisplayMember = "FileAs"
        Me.glePropertyDefaultCleaner.Name = "glePropertyDefaultCleaner"
        Me.glePropertyDefaultCleaner.ValueMember = "ID"
        Me.glePropertyDefaultCleaner.View = Me.GridView7
        '
        'GridView7
        '
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn30})
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        Me.GridView7.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn30, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Cleaner"
        Me.GridColumn30.FieldName = "FileAs"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 0
        '
        'bandFinancial
        '
        Me.bandFinancial.Caption = "Financial"
        Me.bandFinancial.Columns.Add(Me.colCurrency)
        Me.bandFinancial.Columns.Add(Me.BandedGridColumn6)
        Me.bandFinancial.Columns.Add(Me.BandedGridColumn3)
        Me.bandFinancial.Columns.Add(Me.colMinEscrow)
        Me.bandFinancial.MinWidth = 20
        Me.bandFinancial.Name = "bandFinancial"
        Me.bandFinancial.VisibleIndex = 5
        Me.bandFinancial.Width = 651
        '
        'colCurrency
        '
        Me.colCurrency.Caption = "Currency"
        Me.colCurrency.ColumnEdit = Me.gleCurrency
        Me.colCurrency.FieldName = "Currency"
        Me.colCurrency.Name = "colCurrency"
        Me.colCurrency.Visible = True
        Me.colCurrency.Width = 149
        '
        'gleCurrency
        '
        Me.gleCurrency.AutoHeight = False
        Me.gleCurrency.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleCurrency.DisplayMember = "Name"
        Me.gleCurrency.Name = "gleCurrency"
        Me.gleCurrency.ValueMember = "Code"
        Me.gleCurrency.View = Me.GridView6
        '
        'GridView6
        '
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn24, Me.GridColumn25, Me.GridColumn26})
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsCustomization.AllowFilter = False
        Me.GridView6.OptionsCustomization.AllowGroup = False
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView6.OptionsView.EnableAppearanceOddRow = True
        Me.GridView6.OptionsView.ShowAutoFilterRow = True
        Me.GridView6.OptionsView.ShowGroupPanel = False
        Me.GridView6.OptionsView.ShowIndicator = False
        Me.GridView6.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn24, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Code"
        Me.GridColumn24.FieldName = "Code"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 0
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Name"
        Me.GridColumn25.FieldName = "Name"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 1
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Symbol"
        Me.GridColumn26.FieldName = "Symbol"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 2
        '
        'BandedGridColumn6
        '
        Me.BandedGridColumn6.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn6.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn6.AppearanceHeader.Options.UseTextOptions = True
        Me.BandedGridColumn6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn6.Caption = "Do you do Monthly Taxes?"
        Me.BandedGridColumn6.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.BandedGridColumn6.FieldName = "MC_DoesTaxes"
        Me.BandedGridColumn6.Name = "BandedGridColumn6"
        Me.BandedGridColumn6.ToolTip = "If you do not do the monthly sales/tourist tax for this property then do not tick" & _
            ", which will prevent the property from being listed in the tax reports"
        Me.BandedGridColumn6.Visible = True
        Me.BandedGridColumn6.Width = 154
        '
        'BandedGridColumn3
        '
        Me.BandedGridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.BandedGridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.BandedGridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridColumn3.Caption = "Override Min Account Bal?"
        Me.BandedGridColumn3.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.BandedGridColumn3.CustomizationCaption = "Override minimum Owner Account Balance?"
        Me.BandedGridColumn3.FieldName = "MCOverrideEscrow"
        Me.BandedGridColumn3.Name = "BandedGridColumn3"
        Me.BandedGridColumn3.ToolTip = "Tick here if this property does not use the default minimum Owner Account balanc" & _
            "e, then use the ""Override Owner Account Amount"" field to enter the new minimum " & _
            "balance"
        Me.BandedGridColumn3.Visible = True
        Me.BandedGridColumn3.Width = 162
        '
        'colMinEscrow
        '
        Me.colMinEscrow.Caption = "Override Owner Account Amount"
        Me.colMinEscrow.ColumnEdit = Me.txtDecimal
        Me.colMinEscrow.DisplayFormat.FormatString = "#.00"
        Me.colMinEscrow.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMinEscrow.FieldName = "MCOverrideEscrowAmount"
        Me.colMinEscrow.Name = "colMinEscrow"
        Me.colMinEscrow.Visible = True
        Me.colMinEscrow.Width = 186
        '
        'bandSupersites
        '
        Me.bandSupersites.Caption = "Supersite / CRS Settings"
        Me.bandSupersites.Columns.Add(Me.colAcceptCylavioBookings)
        Me.bandSupersites.Columns.Add(Me.colAcceptCRSDirectAgentBookings)
        Me.bandSupersites.Columns.Add(Me.colRentalCompliant)
        Me.bandSupersites.Columns.Add(Me.BandedGridColumn17)
        Me.bandSupersites.Name = "bandSupersites"
        Me.bandSupersites.VisibleIndex = 6
        Me.bandSupersites.Width = 528
        '
        'colAcceptCylavioBookings
        '
        Me.colAcceptCylavioBookings.AppearanceCell.Options.UseTextOptions = True
        Me.colAcceptCylavioBookings.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAcceptCylavioBookings.AppearanceHeader.Options.UseTextOptions = True
        Me.colAcceptCylavioBookings.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAcceptCylavioBookings.Caption = "Accept Cylavio CRS Bookings?"
        Me.colAcceptCylavioBookings.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.colAcceptCylavioBookings.FieldName = "AcceptCylavioBookings"
        Me.colAcceptCylavioBookings.Name = "colAcceptCylavioBookings"
        Me.colAcceptCylavioBookings.Visible = True
        Me.colAcceptCylavioBookings.Width = 171
        '
        'colAcceptCRSDirectAgentBookings
        '
        Me.colAcceptCRSDirectAgentBookings.Caption = "Accept CRS Direct Agent Bookings?"
        Me.colAcceptCRSDirectAgentBookings.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.colAcceptCRSDirectAgentBookings.FieldName = "AcceptCRSDirectAgentBookings"
        Me.colAcceptCRSDirectAgentBookings.Name = "colAcceptCRSDirectAgentBookings"
        Me.colAcceptCRSDirectAgentBookings.Visible = True
        Me.colAcceptCRSDirectAgentBookings.Width = 172
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Caption = "Check"
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'colRentalCompliant
        '
        Me.colRentalCompliant.Caption = "Rental Compliant?"
        Me.colRentalCompliant.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.colRentalCompliant.FieldName = "RentalCompliant"
        Me.colRentalCompliant.Name = "colRentalCompliant"
        Me.colRentalCompliant.Visible = True
        Me.colRentalCompliant.Width = 110
        '
        'BandedGridColumn17
        '
        Me.BandedGridColumn17.Caption = "Master Agent Site Enabled?"
        Me.BandedGridColumn17.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.BandedGridColumn17.FieldName = "MasterShowOnAgentWebsite"
        Me.BandedGridColumn17.Name = "BandedGridColumn17"
        Me.BandedGridColumn17.ToolTip = resources.GetString("BandedGridColumn17.ToolTip")
        Me.BandedGridColumn17.Visible = True
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.GroupControl1)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(896, 51)
        Me.PanelControl5.TabIndex = 1
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.ckShowSupersite)
        Me.GroupControl1.Controls.Add(Me.ckShowGeneral)
        Me.GroupControl1.Controls.Add(Me.ckShowFinancial)
        Me.GroupControl1.Controls.Add(Me.ckShowLocation)
        Me.GroupControl1.Controls.Add(Me.ckShowCleaning)
        Me.GroupControl1.Controls.Add(Me.ckShowWebsite)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(896, 51)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "View Settings"
        '
        'ckShowSupersite
        '
        Me.ckShowSupersite.Location = New System.Drawing.Point(433, 25)
        Me.ckShowSupersite.Name = "ckShowSupersite"
        Me.ckShowSupersite.Properties.Caption = "Supersite / CRS"
        Me.ckShowSupersite.Size = New System.Drawing.Size(119, 19)
        Me.ckShowSupersite.TabIndex = 6
        '
        'ckShowGeneral
        '
        Me.ckShowGeneral.EditValue = True
        Me.ckShowGeneral.Location = New System.Drawing.Point(18, 25)
        Me.ckShowGeneral.Name = "ckShowGeneral"
        Me.ckShowGeneral.Properties.Caption = "General"
        Me.ckShowGeneral.Size = New System.Drawing.Size(78, 19)
        Me.ckShowGeneral.TabIndex = 1
        '
        'ckShowFinancial
        '
        Me.ckShowFinancial.Location = New System.Drawing.Point(356, 25)
        Me.ckShowFinancial.Name = "ckShowFinancial"
        Me.ckShowFinancial.Properties.Caption = "Financial"
        Me.ckShowFinancial.Size = New System.Drawing.Size(71, 19)
        Me.ckShowFinancial.TabIndex = 5
        '
        'ckShowLocation
        '
        Me.ckShowLocation.Location = New System.Drawing.Point(102, 25)
        Me.ckShowLocation.Name = "ckShowLocation"
        Me.ckShowLocation.Properties.Caption = "Location"
        Me.ckShowLocation.Size = New System.Drawing.Size(78, 19)
        Me.ckShowLocation.TabIndex = 2
        '
        'ckShowCleaning
        '
        Me.ckShowCleaning.Location = New System.Drawing.Point(271, 25)
        Me.ckShowCleaning.Name = "ckShowCleaning"
        Me.ckShowCleaning.Properties.Caption = "Cleaning"
        Me.ckShowCleaning.Size = New System.Drawing.Size(79, 19)
        Me.ckShowCleaning.TabIndex = 4
        '
        'ckShowWebsite
        '
        Me.ckShowWebsite.Location = New System.Drawing.Point(186, 25)
        Me.ckShowWebsite.Name = "ckShowWebsite"
        Me.ckShowWebsite.Properties.Caption = "Website"
        Me.ckShowWebsite.Size = New System.Drawing.Size(79, 19)
        Me.ckShowWebsite.TabIndex = 3
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Community"
        Me.GridColumn15.FieldName = "Community"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 0
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.DefaultExt = "jpg"
        Me.dlgOpenFile.Filter = "JPG Image files (*.jpg)|*.jpg"
        Me.dlgOpenFile.Title = "Select logo JPG file to upload"
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "GridColumn27"
        Me.GridColumn27.FieldName = "FileAs"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.ShowCaption = False
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 0
        '
        'GridColumn29
        '
        Me.GridColumn29.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn29.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn29.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn29.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn29.Caption = "ID"
        Me.GridColumn29.FieldName = "ID"
        Me.GridColumn29.Name = "GridColumn29"
        '
        'PanelGeneralSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tbMCSettings)
        Me.Name = "PanelGeneralSettings"
        Me.Size = New System.Drawing.Size(1667, 636)
        CType(Me.tbMCSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbMCSettings.ResumeLayout(False)
        Me.tabEscrowSettings.ResumeLayout(False)
        Me.tabEscrowSettings.PerformLayout()
        CType(Me.ckSendOnlyBaseOwnerAmountToOwnerAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.grdEscrowCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewEscrowCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.PanelControl8.PerformLayout()
        CType(Me.txtMinimumEscrowAccountBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbReportSettings.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tbReportGeneral.ResumeLayout(False)
        Me.tbReportGeneral.PerformLayout()
        CType(Me.radTaxReportsBasedOnDepartureDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOwnerStatementHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbReportOwnerAccount.ResumeLayout(False)
        CType(Me.txtFooter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbGuestConfirmation.ResumeLayout(False)
        CType(Me.txtGuestBookingConfirmationFooter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCleaningFees.ResumeLayout(False)
        Me.tabCleaningFees.PerformLayout()
        CType(Me.gleDefaultCleaner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSCleaners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.grpHourlyRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHourlyRate.ResumeLayout(False)
        Me.grpHourlyRate.PerformLayout()
        CType(Me.txtCleaningChargeHourlyRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPropertySize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPropertySize.ResumeLayout(False)
        CType(Me.gridCleaningCosts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCleaningCosts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.radCleaningChargeHourly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBookingRequirements.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.ckAllowOwnersToSeeOwnerBookingAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDefaultCheckoutTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDefaultCheckinTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMCCommissionPercent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridBookingRequirements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBookingRequirements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBookingCategories.ResumeLayout(False)
        CType(Me.pnlBookingCategoryColors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBookingCategoryColors.ResumeLayout(False)
        CType(Me.gridBookingCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSBookingCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBookingCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCode7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.gleDefaultNewOnlineBookingCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleDefaultNewTOBookingCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleDefaultNewMCBookingCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleDefaultNewOwnerBookingCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleViewNewOwner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbTelephone.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.ckWOMustCallFromVilla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCleanerMustCallFromVilla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbAOACategories.ResumeLayout(False)
        CType(Me.GridAOACategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSAOACategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAOACategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabProperties.ResumeLayout(False)
        CType(Me.GridProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPropertySetup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBedsSleeps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEdit25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBaths, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleAOACategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.glePropertyClass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleCommunity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleTaxLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinCalendarRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinCalendarCols, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDecimal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.glePropertyDefaultCleaner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.ckShowSupersite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowGeneral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowFinancial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowCleaning.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowWebsite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSEscrowCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSCleaningCosts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSBookingRequirements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSDefaultBookingCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSTwilioSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
