Partial Class panelMCRateSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim CompareAgainstControlValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Dim ToolTipTitleItem50 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem51 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panelMCRateSettings))
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem54 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem49 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.colWeeklyRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.colDailyRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFloorRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dteFromDate = New DevExpress.XtraEditors.DateEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.MissingBand = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabQuoteSettings = New DevExpress.XtraTab.XtraTabControl()
        Me.tabRateSets = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlRateSets = New DevExpress.XtraEditors.PanelControl()
        Me.GridRateBands = New DevExpress.XtraGrid.GridControl()
        Me.bsRateBands = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewRateBands = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDateFrom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colDateTo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSeason = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MRU35 = New DevExpress.XtraEditors.Repository.RepositoryItemMRUEdit()
        Me.colMonthlyRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMinNightsStay = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colArrivalDays = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbArrivalDepartureDays = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.colDepartureDays = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpAddRateBand = New DevExpress.XtraEditors.GroupControl()
        Me.lblMonthlyRate = New DevExpress.XtraEditors.LabelControl()
        Me.txtMonthlyPrice = New DevExpress.XtraEditors.TextEdit()
        Me.txtMinNights = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.lblFloorRate = New DevExpress.XtraEditors.LabelControl()
        Me.txtFloorPrice = New DevExpress.XtraEditors.TextEdit()
        Me.lblDailyRate = New DevExpress.XtraEditors.LabelControl()
        Me.txtDailyPrice = New DevExpress.XtraEditors.TextEdit()
        Me.btnConfirmAddRateBand = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.lblWeeklyRate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.dteToDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnCancelAddRateBand = New DevExpress.XtraEditors.SimpleButton()
        Me.txtWeeklyPrice = New DevExpress.XtraEditors.TextEdit()
        Me.pnlDateBand = New DevExpress.XtraEditors.PanelControl()
        Me.btnAddDateBand = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteRateBand = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.lblTax = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbRateSets = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.BSRateSets = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnImportRates = New DevExpress.XtraEditors.SimpleButton()
        Me.lblDailyWeekly = New DevExpress.XtraEditors.LabelControl()
        Me.btnNewSet = New DevExpress.XtraEditors.DropDownButton()
        Me.popupAddSet = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.gleCurrencyNew = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.radNewSetDailyWeekly = New DevExpress.XtraEditors.RadioGroup()
        Me.btnCancelAddSet = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnAddNewRatesSet = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNewSetName = New DevExpress.XtraEditors.TextEdit()
        Me.btnDeleteRateSet = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRenameSet = New DevExpress.XtraEditors.DropDownButton()
        Me.popupRenameSet = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.gleCurrencyUpdate = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlMonthlyOptions = New DevExpress.XtraEditors.PanelControl()
        Me.ckCombinationMonthlyCalcs = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDaysInMonth = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.ckIncludesTax = New DevExpress.XtraEditors.CheckEdit()
        Me.ckBasedOnArrivalDateBandOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.radEditSetDailyWeekly = New DevExpress.XtraEditors.RadioGroup()
        Me.btnCancelRename = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.btnConfirmRenameSet = New DevExpress.XtraEditors.SimpleButton()
        Me.txtRenameSet = New DevExpress.XtraEditors.TextEdit()
        Me.btnCopyRateSetbands = New DevExpress.XtraEditors.DropDownButton()
        Me.popupCopySet = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.radSelectCopy = New DevExpress.XtraEditors.RadioGroup()
        Me.cmbCopyRateSets = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnCancelCopyRateSet = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.btnConfirmCopyRatesSet = New DevExpress.XtraEditors.SimpleButton()
        Me.tabAssignSets = New DevExpress.XtraTab.XtraTabPage()
        Me.btnPrintRateAssignments = New DevExpress.XtraEditors.SimpleButton()
        Me.gridPropertyRateAssignments = New DevExpress.XtraGrid.GridControl()
        Me.bsPropertyRatesAssignment = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewPropertyRateAssignments = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbRateSetChooser = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.tbGeneralRateSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbRateSets_DefaultDepartureDays = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.txtRateSets_DefaultMinNights = New DevExpress.XtraEditors.TextEdit()
        Me.cmbRateSets_DefaultArrivalDays = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ckRateSets_BasedOnArrivalDateBandOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.ckRateSets_CombinationMonthlyCalcs = New DevExpress.XtraEditors.CheckEdit()
        Me.radRateSets_DefaultWDM = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRateSets_DaysInMonth = New DevExpress.XtraEditors.TextEdit()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.colMissingBand = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.bsGeneralRateSettings = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.gleCurrencyDefault = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFromDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabQuoteSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabQuoteSettings.SuspendLayout()
        Me.tabRateSets.SuspendLayout()
        CType(Me.pnlRateSets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRateSets.SuspendLayout()
        CType(Me.GridRateBands, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsRateBands, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewRateBands, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MRU35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbArrivalDepartureDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAddRateBand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAddRateBand.SuspendLayout()
        CType(Me.txtMonthlyPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinNights.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFloorPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDailyPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteToDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteToDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWeeklyPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDateBand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDateBand.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.cmbRateSets.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSRateSets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupAddSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupAddSet.SuspendLayout()
        CType(Me.gleCurrencyNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radNewSetDailyWeekly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewSetName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupRenameSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupRenameSet.SuspendLayout()
        CType(Me.gleCurrencyUpdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMonthlyOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMonthlyOptions.SuspendLayout()
        CType(Me.ckCombinationMonthlyCalcs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDaysInMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckIncludesTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBasedOnArrivalDateBandOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radEditSetDailyWeekly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRenameSet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupCopySet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupCopySet.SuspendLayout()
        CType(Me.radSelectCopy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCopyRateSets.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAssignSets.SuspendLayout()
        CType(Me.gridPropertyRateAssignments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsPropertyRatesAssignment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPropertyRateAssignments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRateSetChooser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbGeneralRateSettings.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.cmbRateSets_DefaultDepartureDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRateSets_DefaultMinNights.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRateSets_DefaultArrivalDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ckRateSets_BasedOnArrivalDateBandOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckRateSets_CombinationMonthlyCalcs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radRateSets_DefaultWDM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRateSets_DaysInMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsGeneralRateSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleCurrencyDefault.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colWeeklyRate
        '
        Me.colWeeklyRate.AppearanceCell.Options.UseTextOptions = True
        Me.colWeeklyRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colWeeklyRate.AppearanceHeader.Options.UseTextOptions = True
        Me.colWeeklyRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colWeeklyRate.Caption = "Weekly Rate"
        Me.colWeeklyRate.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.colWeeklyRate.DisplayFormat.FormatString = "0.00"
        Me.colWeeklyRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colWeeklyRate.FieldName = "USRate"
        Me.colWeeklyRate.Name = "colWeeklyRate"
        Me.colWeeklyRate.OptionsColumn.FixedWidth = True
        Me.colWeeklyRate.Visible = True
        Me.colWeeklyRate.VisibleIndex = 3
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.DisplayFormat.FormatString = "#.00"
        Me.RepositoryItemCalcEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'colDailyRate
        '
        Me.colDailyRate.AppearanceCell.Options.UseTextOptions = True
        Me.colDailyRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colDailyRate.AppearanceHeader.Options.UseTextOptions = True
        Me.colDailyRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colDailyRate.Caption = "Daily Rate"
        Me.colDailyRate.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.colDailyRate.DisplayFormat.FormatString = "0.00"
        Me.colDailyRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDailyRate.FieldName = "DailyRate"
        Me.colDailyRate.Name = "colDailyRate"
        Me.colDailyRate.Visible = True
        Me.colDailyRate.VisibleIndex = 4
        '
        'colFloorRate
        '
        Me.colFloorRate.AppearanceCell.Options.UseTextOptions = True
        Me.colFloorRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colFloorRate.AppearanceHeader.Options.UseTextOptions = True
        Me.colFloorRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colFloorRate.Caption = "Nightly Floor Rate"
        Me.colFloorRate.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.colFloorRate.DisplayFormat.FormatString = "0.00"
        Me.colFloorRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colFloorRate.FieldName = "FloorRate"
        Me.colFloorRate.Name = "colFloorRate"
        Me.colFloorRate.OptionsColumn.ShowInCustomizationForm = False
        Me.colFloorRate.Visible = True
        Me.colFloorRate.VisibleIndex = 6
        Me.colFloorRate.Width = 101
        '
        'dteFromDate
        '
        Me.dteFromDate.EditValue = Nothing
        Me.DxValidationProvider1.SetIconAlignment(Me.dteFromDate, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.DxErrorProvider1.SetIconAlignment(Me.dteFromDate, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.dteFromDate.Location = New System.Drawing.Point(5, 45)
        Me.dteFromDate.Name = "dteFromDate"
        Me.dteFromDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteFromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteFromDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteFromDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteFromDate.Size = New System.Drawing.Size(120, 20)
        Me.dteFromDate.TabIndex = 0
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatString = "#.00"
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'MissingBand
        '
        Me.MissingBand.Caption = " "
        Me.MissingBand.FieldName = "MissingBand"
        Me.MissingBand.Name = "MissingBand"
        Me.MissingBand.OptionsColumn.FixedWidth = True
        Me.MissingBand.ToolTip = "A red arrow indicates there is a gap in your rates below this rate band"
        Me.MissingBand.Visible = True
        Me.MissingBand.VisibleIndex = 10
        Me.MissingBand.Width = 20
        '
        'tabQuoteSettings
        '
        Me.tabQuoteSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabQuoteSettings.Location = New System.Drawing.Point(0, 0)
        Me.tabQuoteSettings.Name = "tabQuoteSettings"
        Me.tabQuoteSettings.SelectedTabPage = Me.tabRateSets
        Me.tabQuoteSettings.Size = New System.Drawing.Size(1429, 880)
        Me.tabQuoteSettings.TabIndex = 0
        Me.tabQuoteSettings.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabRateSets, Me.tabAssignSets, Me.tbGeneralRateSettings})
        '
        'tabRateSets
        '
        Me.tabRateSets.Controls.Add(Me.pnlRateSets)
        Me.tabRateSets.Controls.Add(Me.popupCopySet)
        Me.tabRateSets.Controls.Add(Me.popupRenameSet)
        Me.tabRateSets.Controls.Add(Me.popupAddSet)
        Me.tabRateSets.Image = My.Resources.Resources.navSavedEnquiries16px
        Me.tabRateSets.Name = "tabRateSets"
        Me.tabRateSets.Size = New System.Drawing.Size(1423, 849)
        Me.tabRateSets.Text = "Rate Sets"
        '
        'pnlRateSets
        '
        Me.pnlRateSets.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlRateSets.Controls.Add(Me.GridRateBands)
        Me.pnlRateSets.Controls.Add(Me.grpAddRateBand)
        Me.pnlRateSets.Controls.Add(Me.pnlDateBand)
        Me.pnlRateSets.Controls.Add(Me.PanelControl4)
        Me.pnlRateSets.Location = New System.Drawing.Point(13, 15)
        Me.pnlRateSets.Name = "pnlRateSets"
        Me.pnlRateSets.Size = New System.Drawing.Size(938, 635)
        Me.pnlRateSets.TabIndex = 18
        '
        'GridRateBands
        '
        Me.GridRateBands.DataSource = Me.bsRateBands
        Me.GridRateBands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridRateBands.Location = New System.Drawing.Point(0, 80)
        Me.GridRateBands.MainView = Me.GridViewRateBands
        Me.GridRateBands.Name = "GridRateBands"
        Me.GridRateBands.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemCalcEdit1, Me.cmbArrivalDepartureDays, Me.MRU35})
        Me.GridRateBands.Size = New System.Drawing.Size(938, 426)
        Me.GridRateBands.TabIndex = 1
        Me.GridRateBands.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewRateBands, Me.GridView2})
        '
        'bsRateBands
        '
        '
        'GridViewRateBands
        '
        Me.GridViewRateBands.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDateFrom, Me.colDateTo, Me.colSeason, Me.colWeeklyRate, Me.colDailyRate, Me.colMonthlyRate, Me.colFloorRate, Me.colMinNightsStay, Me.MissingBand, Me.colArrivalDays, Me.colDepartureDays})
        StyleFormatCondition1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseFont = True
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.colWeeklyRate
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        StyleFormatCondition2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition2.Appearance.Options.UseFont = True
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Column = Me.colDailyRate
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = 0
        StyleFormatCondition3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition3.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition3.Appearance.Options.UseFont = True
        StyleFormatCondition3.Appearance.Options.UseForeColor = True
        StyleFormatCondition3.Column = Me.colFloorRate
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = 0
        Me.GridViewRateBands.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3})
        Me.GridViewRateBands.GridControl = Me.GridRateBands
        Me.GridViewRateBands.GroupCount = 1
        Me.GridViewRateBands.GroupFormat = "Year: {1}{2}"
        Me.GridViewRateBands.Name = "GridViewRateBands"
        Me.GridViewRateBands.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewRateBands.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDownFocused
        Me.GridViewRateBands.OptionsCustomization.AllowFilter = False
        Me.GridViewRateBands.OptionsCustomization.AllowGroup = False
        Me.GridViewRateBands.OptionsCustomization.AllowSort = False
        Me.GridViewRateBands.OptionsMenu.EnableColumnMenu = False
        Me.GridViewRateBands.OptionsView.ColumnAutoWidth = False
        Me.GridViewRateBands.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewRateBands.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewRateBands.OptionsView.ShowGroupedColumns = True
        Me.GridViewRateBands.OptionsView.ShowGroupPanel = False
        Me.GridViewRateBands.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDateFrom, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colDateFrom
        '
        Me.colDateFrom.Caption = "Date From"
        Me.colDateFrom.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colDateFrom.FieldName = "DateFrom"
        Me.colDateFrom.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colDateFrom.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateYear
        Me.colDateFrom.Name = "colDateFrom"
        Me.colDateFrom.OptionsColumn.FixedWidth = True
        Me.colDateFrom.Visible = True
        Me.colDateFrom.VisibleIndex = 0
        Me.colDateFrom.Width = 100
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colDateTo
        '
        Me.colDateTo.Caption = "Date To"
        Me.colDateTo.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colDateTo.FieldName = "DateTo"
        Me.colDateTo.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colDateTo.Name = "colDateTo"
        Me.colDateTo.OptionsColumn.FixedWidth = True
        Me.colDateTo.Visible = True
        Me.colDateTo.VisibleIndex = 1
        Me.colDateTo.Width = 100
        '
        'colSeason
        '
        Me.colSeason.Caption = "Season"
        Me.colSeason.ColumnEdit = Me.MRU35
        Me.colSeason.FieldName = "SeasonName"
        Me.colSeason.Name = "colSeason"
        Me.colSeason.Visible = True
        Me.colSeason.VisibleIndex = 2
        Me.colSeason.Width = 95
        '
        'MRU35
        '
        Me.MRU35.AutoHeight = False
        Me.MRU35.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MRU35.MaxLength = 35
        Me.MRU35.Name = "MRU35"
        '
        'colMonthlyRate
        '
        Me.colMonthlyRate.AppearanceCell.Options.UseTextOptions = True
        Me.colMonthlyRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMonthlyRate.AppearanceHeader.Options.UseTextOptions = True
        Me.colMonthlyRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMonthlyRate.Caption = "Monthly Rate"
        Me.colMonthlyRate.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.colMonthlyRate.DisplayFormat.FormatString = "0.00"
        Me.colMonthlyRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMonthlyRate.FieldName = "MonthlyRate"
        Me.colMonthlyRate.Name = "colMonthlyRate"
        Me.colMonthlyRate.Visible = True
        Me.colMonthlyRate.VisibleIndex = 5
        '
        'colMinNightsStay
        '
        Me.colMinNightsStay.AppearanceCell.Options.UseTextOptions = True
        Me.colMinNightsStay.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMinNightsStay.AppearanceHeader.Options.UseTextOptions = True
        Me.colMinNightsStay.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMinNightsStay.Caption = "Min Nights"
        Me.colMinNightsStay.FieldName = "MinNightsStay"
        Me.colMinNightsStay.Name = "colMinNightsStay"
        Me.colMinNightsStay.ToolTip = "Enter 0 to use the Minimum Night Stay set against this property, or enter a value" & _
    " to override the default for arrivals between these dates"
        Me.colMinNightsStay.Visible = True
        Me.colMinNightsStay.VisibleIndex = 7
        Me.colMinNightsStay.Width = 74
        '
        'colArrivalDays
        '
        Me.colArrivalDays.AppearanceCell.Options.UseTextOptions = True
        Me.colArrivalDays.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colArrivalDays.AppearanceHeader.Options.UseTextOptions = True
        Me.colArrivalDays.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colArrivalDays.Caption = "Arrival Days"
        Me.colArrivalDays.ColumnEdit = Me.cmbArrivalDepartureDays
        Me.colArrivalDays.FieldName = "ArrivalDays"
        Me.colArrivalDays.Name = "colArrivalDays"
        Me.colArrivalDays.Visible = True
        Me.colArrivalDays.VisibleIndex = 8
        Me.colArrivalDays.Width = 88
        '
        'cmbArrivalDepartureDays
        '
        Me.cmbArrivalDepartureDays.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbArrivalDepartureDays.AutoHeight = False
        Me.cmbArrivalDepartureDays.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbArrivalDepartureDays.DropDownRows = 8
        Me.cmbArrivalDepartureDays.Name = "cmbArrivalDepartureDays"
        '
        'colDepartureDays
        '
        Me.colDepartureDays.AppearanceCell.Options.UseTextOptions = True
        Me.colDepartureDays.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDepartureDays.AppearanceHeader.Options.UseTextOptions = True
        Me.colDepartureDays.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDepartureDays.Caption = "Departure Days"
        Me.colDepartureDays.ColumnEdit = Me.cmbArrivalDepartureDays
        Me.colDepartureDays.FieldName = "DepartureDays"
        Me.colDepartureDays.Name = "colDepartureDays"
        Me.colDepartureDays.Visible = True
        Me.colDepartureDays.VisibleIndex = 9
        Me.colDepartureDays.Width = 94
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridRateBands
        Me.GridView2.Name = "GridView2"
        '
        'grpAddRateBand
        '
        Me.grpAddRateBand.Controls.Add(Me.lblMonthlyRate)
        Me.grpAddRateBand.Controls.Add(Me.txtMonthlyPrice)
        Me.grpAddRateBand.Controls.Add(Me.txtMinNights)
        Me.grpAddRateBand.Controls.Add(Me.LabelControl12)
        Me.grpAddRateBand.Controls.Add(Me.lblFloorRate)
        Me.grpAddRateBand.Controls.Add(Me.txtFloorPrice)
        Me.grpAddRateBand.Controls.Add(Me.lblDailyRate)
        Me.grpAddRateBand.Controls.Add(Me.txtDailyPrice)
        Me.grpAddRateBand.Controls.Add(Me.btnConfirmAddRateBand)
        Me.grpAddRateBand.Controls.Add(Me.LabelControl8)
        Me.grpAddRateBand.Controls.Add(Me.lblWeeklyRate)
        Me.grpAddRateBand.Controls.Add(Me.dteFromDate)
        Me.grpAddRateBand.Controls.Add(Me.LabelControl9)
        Me.grpAddRateBand.Controls.Add(Me.dteToDate)
        Me.grpAddRateBand.Controls.Add(Me.btnCancelAddRateBand)
        Me.grpAddRateBand.Controls.Add(Me.txtWeeklyPrice)
        Me.grpAddRateBand.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpAddRateBand.Location = New System.Drawing.Point(0, 506)
        Me.grpAddRateBand.Name = "grpAddRateBand"
        Me.grpAddRateBand.Size = New System.Drawing.Size(938, 99)
        Me.grpAddRateBand.TabIndex = 2
        Me.grpAddRateBand.Text = "Add Rate Band"
        Me.grpAddRateBand.Visible = False
        '
        'lblMonthlyRate
        '
        Me.lblMonthlyRate.Location = New System.Drawing.Point(395, 25)
        Me.lblMonthlyRate.Name = "lblMonthlyRate"
        Me.lblMonthlyRate.Size = New System.Drawing.Size(64, 13)
        Me.lblMonthlyRate.TabIndex = 14
        Me.lblMonthlyRate.Text = "Monthly Rate"
        '
        'txtMonthlyPrice
        '
        Me.txtMonthlyPrice.Location = New System.Drawing.Point(395, 45)
        Me.txtMonthlyPrice.Name = "txtMonthlyPrice"
        Me.txtMonthlyPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMonthlyPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMonthlyPrice.Size = New System.Drawing.Size(63, 20)
        Me.txtMonthlyPrice.TabIndex = 5
        '
        'txtMinNights
        '
        Me.txtMinNights.EditValue = 0
        Me.txtMinNights.Location = New System.Drawing.Point(62, 71)
        Me.txtMinNights.Name = "txtMinNights"
        Me.txtMinNights.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMinNights.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMinNights.Properties.Mask.EditMask = "n0"
        Me.txtMinNights.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMinNights.Size = New System.Drawing.Size(63, 20)
        Me.txtMinNights.TabIndex = 2
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(6, 73)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl12.TabIndex = 12
        Me.LabelControl12.Text = "Min Nights"
        '
        'lblFloorRate
        '
        Me.lblFloorRate.AllowHtmlString = True
        Me.lblFloorRate.Location = New System.Drawing.Point(170, 74)
        Me.lblFloorRate.Name = "lblFloorRate"
        Me.lblFloorRate.Size = New System.Drawing.Size(81, 13)
        Me.lblFloorRate.TabIndex = 11
        Me.lblFloorRate.Text = "<b>Daily</b> Floor Rate"
        '
        'txtFloorPrice
        '
        Me.txtFloorPrice.Location = New System.Drawing.Point(257, 70)
        Me.txtFloorPrice.Name = "txtFloorPrice"
        Me.txtFloorPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFloorPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtFloorPrice.Size = New System.Drawing.Size(63, 20)
        Me.txtFloorPrice.TabIndex = 6
        '
        'lblDailyRate
        '
        Me.lblDailyRate.Location = New System.Drawing.Point(262, 25)
        Me.lblDailyRate.Name = "lblDailyRate"
        Me.lblDailyRate.Size = New System.Drawing.Size(49, 13)
        Me.lblDailyRate.TabIndex = 9
        Me.lblDailyRate.Text = "Daily Rate"
        '
        'txtDailyPrice
        '
        Me.txtDailyPrice.Location = New System.Drawing.Point(257, 45)
        Me.txtDailyPrice.Name = "txtDailyPrice"
        Me.txtDailyPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDailyPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDailyPrice.Size = New System.Drawing.Size(63, 20)
        Me.txtDailyPrice.TabIndex = 3
        '
        'btnConfirmAddRateBand
        '
        Me.btnConfirmAddRateBand.Image = My.Resources.Resources.navAddBooking16
        Me.btnConfirmAddRateBand.Location = New System.Drawing.Point(395, 70)
        Me.btnConfirmAddRateBand.Name = "btnConfirmAddRateBand"
        Me.btnConfirmAddRateBand.Size = New System.Drawing.Size(63, 20)
        Me.btnConfirmAddRateBand.TabIndex = 8
        Me.btnConfirmAddRateBand.Text = "Add"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(5, 26)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl8.TabIndex = 2
        Me.LabelControl8.Text = "From Date"
        '
        'lblWeeklyRate
        '
        Me.lblWeeklyRate.Location = New System.Drawing.Point(327, 25)
        Me.lblWeeklyRate.Name = "lblWeeklyRate"
        Me.lblWeeklyRate.Size = New System.Drawing.Size(61, 13)
        Me.lblWeeklyRate.TabIndex = 6
        Me.lblWeeklyRate.Text = "Weekly Rate"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(131, 26)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl9.TabIndex = 3
        Me.LabelControl9.Text = "To Date"
        '
        'dteToDate
        '
        Me.dteToDate.EditValue = Nothing
        Me.dteToDate.Location = New System.Drawing.Point(131, 45)
        Me.dteToDate.Name = "dteToDate"
        Me.dteToDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteToDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteToDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteToDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteToDate.Size = New System.Drawing.Size(120, 20)
        Me.dteToDate.TabIndex = 1
        CompareAgainstControlValidationRule2.CompareControlOperator = CType(6, DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator)
        CompareAgainstControlValidationRule2.Control = Me.dteFromDate
        CompareAgainstControlValidationRule2.ErrorText = "This value is not valid"
        Me.DxValidationProvider1.SetValidationRule(Me.dteToDate, CompareAgainstControlValidationRule2)
        '
        'btnCancelAddRateBand
        '
        Me.btnCancelAddRateBand.Image = My.Resources.Resources.navCancel16
        Me.btnCancelAddRateBand.Location = New System.Drawing.Point(327, 70)
        Me.btnCancelAddRateBand.Name = "btnCancelAddRateBand"
        Me.btnCancelAddRateBand.Size = New System.Drawing.Size(61, 20)
        Me.btnCancelAddRateBand.TabIndex = 7
        Me.btnCancelAddRateBand.Text = "Cancel"
        '
        'txtWeeklyPrice
        '
        Me.txtWeeklyPrice.Location = New System.Drawing.Point(326, 45)
        Me.txtWeeklyPrice.Name = "txtWeeklyPrice"
        Me.txtWeeklyPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.txtWeeklyPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtWeeklyPrice.Size = New System.Drawing.Size(63, 20)
        Me.txtWeeklyPrice.TabIndex = 4
        '
        'pnlDateBand
        '
        Me.pnlDateBand.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDateBand.Controls.Add(Me.btnAddDateBand)
        Me.pnlDateBand.Controls.Add(Me.btnDeleteRateBand)
        Me.pnlDateBand.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDateBand.Location = New System.Drawing.Point(0, 605)
        Me.pnlDateBand.Name = "pnlDateBand"
        Me.pnlDateBand.Size = New System.Drawing.Size(938, 30)
        Me.pnlDateBand.TabIndex = 8
        '
        'btnAddDateBand
        '
        Me.btnAddDateBand.Enabled = False
        Me.btnAddDateBand.Image = My.Resources.Resources.navHideCancelledBookings16
        Me.btnAddDateBand.Location = New System.Drawing.Point(13, 5)
        Me.btnAddDateBand.Name = "btnAddDateBand"
        Me.btnAddDateBand.Size = New System.Drawing.Size(112, 20)
        Me.btnAddDateBand.TabIndex = 17
        Me.btnAddDateBand.Text = "Add Date Band"
        '
        'btnDeleteRateBand
        '
        Me.btnDeleteRateBand.Enabled = False
        Me.btnDeleteRateBand.Image = My.Resources.Resources.Trash
        Me.btnDeleteRateBand.Location = New System.Drawing.Point(131, 5)
        Me.btnDeleteRateBand.Name = "btnDeleteRateBand"
        Me.btnDeleteRateBand.Size = New System.Drawing.Size(127, 20)
        ToolTipTitleItem50.Text = "Delete Date Band"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "This deletes the selected date band from the selected set."
        SuperToolTip6.Items.Add(ToolTipTitleItem50)
        SuperToolTip6.Items.Add(ToolTipItem11)
        Me.btnDeleteRateBand.SuperTip = SuperToolTip6
        Me.btnDeleteRateBand.TabIndex = 16
        Me.btnDeleteRateBand.Text = "Delete Date Band"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.lblTax)
        Me.PanelControl4.Controls.Add(Me.LabelControl2)
        Me.PanelControl4.Controls.Add(Me.LabelControl4)
        Me.PanelControl4.Controls.Add(Me.cmbRateSets)
        Me.PanelControl4.Controls.Add(Me.btnImportRates)
        Me.PanelControl4.Controls.Add(Me.lblDailyWeekly)
        Me.PanelControl4.Controls.Add(Me.btnNewSet)
        Me.PanelControl4.Controls.Add(Me.btnDeleteRateSet)
        Me.PanelControl4.Controls.Add(Me.btnRenameSet)
        Me.PanelControl4.Controls.Add(Me.btnCopyRateSetbands)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(938, 80)
        Me.PanelControl4.TabIndex = 0
        '
        'lblTax
        '
        Me.lblTax.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblTax.Location = New System.Drawing.Point(445, 58)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(175, 13)
        Me.lblTax.TabIndex = 105
        Me.lblTax.Text = "All prices entered must EXCLUDE tax"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Image = My.Resources.Resources.navArrowDown16
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LabelControl2.Location = New System.Drawing.Point(51, 56)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(388, 18)
        Me.LabelControl2.TabIndex = 14
        Me.LabelControl2.Text = "Note: A red arrow indicates there are dates below with no rates specified"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl4.TabIndex = 11
        Me.LabelControl4.Text = "Rate Set"
        '
        'cmbRateSets
        '
        Me.cmbRateSets.EditValue = 0
        Me.cmbRateSets.Location = New System.Drawing.Point(51, 3)
        Me.cmbRateSets.Name = "cmbRateSets"
        Me.cmbRateSets.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRateSets.Properties.DataSource = Me.BSRateSets
        Me.cmbRateSets.Properties.DisplayMember = "SetName"
        Me.cmbRateSets.Properties.NullText = "No rate set selected"
        Me.cmbRateSets.Properties.PopupFormSize = New System.Drawing.Size(386, 0)
        Me.cmbRateSets.Properties.ValueMember = "ID"
        Me.cmbRateSets.Properties.View = Me.GridLookUpEdit1View
        Me.cmbRateSets.Size = New System.Drawing.Size(512, 20)
        ToolTipTitleItem51.Text = "Rate Band Sets"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = resources.GetString("ToolTipItem9.Text")
        SuperToolTip7.Items.Add(ToolTipTitleItem51)
        SuperToolTip7.Items.Add(ToolTipItem12)
        Me.cmbRateSets.SuperTip = SuperToolTip7
        Me.cmbRateSets.TabIndex = 0
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsBehavior.Editable = False
        Me.GridLookUpEdit1View.OptionsCustomization.AllowFilter = False
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceOddRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.OptionsView.ShowIndicator = False
        Me.GridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "SetName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'btnImportRates
        '
        Me.btnImportRates.Image = My.Resources.Resources.navMediaPlayerSettings16
        Me.btnImportRates.Location = New System.Drawing.Point(445, 29)
        Me.btnImportRates.Name = "btnImportRates"
        Me.btnImportRates.Size = New System.Drawing.Size(135, 21)
        ToolTipTitleItem54.Text = "Import Owner Rates"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip9.Items.Add(ToolTipTitleItem54)
        SuperToolTip9.Items.Add(ToolTipItem15)
        Me.btnImportRates.SuperTip = SuperToolTip9
        Me.btnImportRates.TabIndex = 5
        Me.btnImportRates.Text = "Import Owner Rates"
        '
        'lblDailyWeekly
        '
        Me.lblDailyWeekly.Location = New System.Drawing.Point(569, 6)
        Me.lblDailyWeekly.Name = "lblDailyWeekly"
        Me.lblDailyWeekly.Size = New System.Drawing.Size(68, 13)
        Me.lblDailyWeekly.TabIndex = 10
        Me.lblDailyWeekly.Text = "Daily / Weekly"
        '
        'btnNewSet
        '
        Me.btnNewSet.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnNewSet.DropDownControl = Me.popupAddSet
        Me.btnNewSet.Image = My.Resources.Resources.navInventory16
        Me.btnNewSet.Location = New System.Drawing.Point(245, 29)
        Me.btnNewSet.Name = "btnNewSet"
        Me.btnNewSet.Size = New System.Drawing.Size(87, 21)
        ToolTipTitleItem27.Text = "New Set"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "This creates a new, empty, rate set." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Once created you can then copy the rate band" & _
    "s from another rate set you have already created, to save you from having to ent" & _
    "er the date ranges again."
        SuperToolTip10.Items.Add(ToolTipTitleItem27)
        SuperToolTip10.Items.Add(ToolTipItem5)
        Me.btnNewSet.SuperTip = SuperToolTip10
        Me.btnNewSet.TabIndex = 3
        Me.btnNewSet.Text = "New Set"
        '
        'popupAddSet
        '
        Me.popupAddSet.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupAddSet.Controls.Add(Me.LabelControl18)
        Me.popupAddSet.Controls.Add(Me.gleCurrencyNew)
        Me.popupAddSet.Controls.Add(Me.radNewSetDailyWeekly)
        Me.popupAddSet.Controls.Add(Me.btnCancelAddSet)
        Me.popupAddSet.Controls.Add(Me.LabelControl5)
        Me.popupAddSet.Controls.Add(Me.btnAddNewRatesSet)
        Me.popupAddSet.Controls.Add(Me.txtNewSetName)
        Me.popupAddSet.Location = New System.Drawing.Point(967, 15)
        Me.popupAddSet.Manager = Me.BarManager1
        Me.popupAddSet.Name = "popupAddSet"
        Me.popupAddSet.Size = New System.Drawing.Size(388, 128)
        Me.popupAddSet.TabIndex = 8
        Me.popupAddSet.Visible = False
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(216, 61)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl18.TabIndex = 5
        Me.LabelControl18.Text = "Currency"
        '
        'gleCurrencyNew
        '
        Me.gleCurrencyNew.EditValue = ""
        Me.gleCurrencyNew.Location = New System.Drawing.Point(266, 58)
        Me.gleCurrencyNew.MenuManager = Me.BarManager1
        Me.gleCurrencyNew.Name = "gleCurrencyNew"
        Me.gleCurrencyNew.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleCurrencyNew.Properties.DisplayMember = "Code"
        Me.gleCurrencyNew.Properties.NullText = ""
        Me.gleCurrencyNew.Properties.ValueMember = "Code"
        Me.gleCurrencyNew.Properties.View = Me.GridView1
        Me.gleCurrencyNew.Size = New System.Drawing.Size(106, 20)
        Me.gleCurrencyNew.TabIndex = 4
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1429, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 880)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1429, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 880)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1429, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 880)
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn7})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn7, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Code"
        Me.GridColumn6.FieldName = "Code"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.FixedWidth = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        Me.GridColumn6.Width = 64
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Name"
        Me.GridColumn7.FieldName = "Name"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        Me.GridColumn7.Width = 978
        '
        'radNewSetDailyWeekly
        '
        Me.radNewSetDailyWeekly.EditValue = 0
        Me.radNewSetDailyWeekly.Location = New System.Drawing.Point(10, 58)
        Me.radNewSetDailyWeekly.MenuManager = Me.BarManager1
        Me.radNewSetDailyWeekly.Name = "radNewSetDailyWeekly"
        Me.radNewSetDailyWeekly.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Use daily rates"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Use weekly rates"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Use monthly rates")})
        Me.radNewSetDailyWeekly.Size = New System.Drawing.Size(172, 58)
        Me.radNewSetDailyWeekly.TabIndex = 1
        '
        'btnCancelAddSet
        '
        Me.btnCancelAddSet.Image = CType(resources.GetObject("btnCancelAddSet.Image"), System.Drawing.Image)
        Me.btnCancelAddSet.Location = New System.Drawing.Point(217, 95)
        Me.btnCancelAddSet.Name = "btnCancelAddSet"
        Me.btnCancelAddSet.Size = New System.Drawing.Size(72, 21)
        Me.btnCancelAddSet.TabIndex = 2
        Me.btnCancelAddSet.Text = "Cancel"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(10, 8)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(147, 13)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "Enter a name for your new set"
        '
        'btnAddNewRatesSet
        '
        Me.btnAddNewRatesSet.Image = My.Resources.Resources.navAddBooking16
        Me.btnAddNewRatesSet.Location = New System.Drawing.Point(295, 95)
        Me.btnAddNewRatesSet.Name = "btnAddNewRatesSet"
        Me.btnAddNewRatesSet.Size = New System.Drawing.Size(79, 21)
        Me.btnAddNewRatesSet.TabIndex = 3
        Me.btnAddNewRatesSet.Text = "Add"
        '
        'txtNewSetName
        '
        Me.txtNewSetName.Location = New System.Drawing.Point(10, 27)
        Me.txtNewSetName.Name = "txtNewSetName"
        Me.txtNewSetName.Properties.MaxLength = 100
        Me.txtNewSetName.Size = New System.Drawing.Size(364, 20)
        Me.txtNewSetName.TabIndex = 0
        '
        'btnDeleteRateSet
        '
        Me.btnDeleteRateSet.Image = My.Resources.Resources.Trash
        Me.btnDeleteRateSet.Location = New System.Drawing.Point(51, 29)
        Me.btnDeleteRateSet.Name = "btnDeleteRateSet"
        Me.btnDeleteRateSet.Size = New System.Drawing.Size(97, 21)
        ToolTipTitleItem42.Text = "Delete Set"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = resources.GetString("ToolTipItem11.Text")
        SuperToolTip11.Items.Add(ToolTipTitleItem42)
        SuperToolTip11.Items.Add(ToolTipItem9)
        Me.btnDeleteRateSet.SuperTip = SuperToolTip11
        Me.btnDeleteRateSet.TabIndex = 1
        Me.btnDeleteRateSet.Text = "Delete Set"
        '
        'btnRenameSet
        '
        Me.btnRenameSet.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnRenameSet.DropDownControl = Me.popupRenameSet
        Me.btnRenameSet.Enabled = False
        Me.btnRenameSet.Image = CType(resources.GetObject("btnRenameSet.Image"), System.Drawing.Image)
        Me.btnRenameSet.Location = New System.Drawing.Point(152, 29)
        Me.btnRenameSet.Name = "btnRenameSet"
        Me.btnRenameSet.Size = New System.Drawing.Size(87, 21)
        ToolTipTitleItem44.Text = "Edit Set"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "This allows you to rename or edit other details of the selected rate set"
        SuperToolTip12.Items.Add(ToolTipTitleItem44)
        SuperToolTip12.Items.Add(ToolTipItem10)
        Me.btnRenameSet.SuperTip = SuperToolTip12
        Me.btnRenameSet.TabIndex = 2
        Me.btnRenameSet.Text = "Edit Set"
        '
        'popupRenameSet
        '
        Me.popupRenameSet.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupRenameSet.Controls.Add(Me.LabelControl19)
        Me.popupRenameSet.Controls.Add(Me.gleCurrencyUpdate)
        Me.popupRenameSet.Controls.Add(Me.pnlMonthlyOptions)
        Me.popupRenameSet.Controls.Add(Me.ckIncludesTax)
        Me.popupRenameSet.Controls.Add(Me.ckBasedOnArrivalDateBandOnly)
        Me.popupRenameSet.Controls.Add(Me.radEditSetDailyWeekly)
        Me.popupRenameSet.Controls.Add(Me.btnCancelRename)
        Me.popupRenameSet.Controls.Add(Me.LabelControl6)
        Me.popupRenameSet.Controls.Add(Me.btnConfirmRenameSet)
        Me.popupRenameSet.Controls.Add(Me.txtRenameSet)
        Me.popupRenameSet.Location = New System.Drawing.Point(967, 174)
        Me.popupRenameSet.Manager = Me.BarManager1
        Me.popupRenameSet.Name = "popupRenameSet"
        Me.popupRenameSet.Size = New System.Drawing.Size(407, 190)
        Me.popupRenameSet.TabIndex = 10
        Me.popupRenameSet.Visible = False
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(241, 59)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl19.TabIndex = 8
        Me.LabelControl19.Text = "Currency"
        '
        'gleCurrencyUpdate
        '
        Me.gleCurrencyUpdate.EditValue = ""
        Me.gleCurrencyUpdate.Location = New System.Drawing.Point(291, 56)
        Me.gleCurrencyUpdate.MenuManager = Me.BarManager1
        Me.gleCurrencyUpdate.Name = "gleCurrencyUpdate"
        Me.gleCurrencyUpdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleCurrencyUpdate.Properties.DisplayMember = "Code"
        Me.gleCurrencyUpdate.Properties.NullText = ""
        Me.gleCurrencyUpdate.Properties.ValueMember = "Code"
        Me.gleCurrencyUpdate.Properties.View = Me.GridView4
        Me.gleCurrencyUpdate.Size = New System.Drawing.Size(106, 20)
        Me.gleCurrencyUpdate.TabIndex = 7
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8, Me.GridColumn9})
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView4.OptionsView.EnableAppearanceOddRow = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.GridView4.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn9, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Code"
        Me.GridColumn8.FieldName = "Code"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.FixedWidth = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        Me.GridColumn8.Width = 64
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Name"
        Me.GridColumn9.FieldName = "Name"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 1
        Me.GridColumn9.Width = 978
        '
        'pnlMonthlyOptions
        '
        Me.pnlMonthlyOptions.Controls.Add(Me.ckCombinationMonthlyCalcs)
        Me.pnlMonthlyOptions.Controls.Add(Me.txtDaysInMonth)
        Me.pnlMonthlyOptions.Controls.Add(Me.LabelControl17)
        Me.pnlMonthlyOptions.Enabled = False
        Me.pnlMonthlyOptions.Location = New System.Drawing.Point(136, 81)
        Me.pnlMonthlyOptions.Name = "pnlMonthlyOptions"
        Me.pnlMonthlyOptions.Size = New System.Drawing.Size(261, 63)
        Me.pnlMonthlyOptions.TabIndex = 6
        '
        'ckCombinationMonthlyCalcs
        '
        Me.ckCombinationMonthlyCalcs.Location = New System.Drawing.Point(5, 34)
        Me.ckCombinationMonthlyCalcs.MenuManager = Me.BarManager1
        Me.ckCombinationMonthlyCalcs.Name = "ckCombinationMonthlyCalcs"
        Me.ckCombinationMonthlyCalcs.Properties.Caption = "Use combined daily / weekly / monthly rates?"
        Me.ckCombinationMonthlyCalcs.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckCombinationMonthlyCalcs.Size = New System.Drawing.Size(249, 19)
        Me.ckCombinationMonthlyCalcs.TabIndex = 1
        '
        'txtDaysInMonth
        '
        Me.txtDaysInMonth.EditValue = 0
        Me.txtDaysInMonth.Location = New System.Drawing.Point(198, 5)
        Me.txtDaysInMonth.MenuManager = Me.BarManager1
        Me.txtDaysInMonth.Name = "txtDaysInMonth"
        Me.txtDaysInMonth.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDaysInMonth.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDaysInMonth.Properties.Mask.EditMask = "\d+"
        Me.txtDaysInMonth.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtDaysInMonth.Properties.Mask.ShowPlaceHolders = False
        Me.txtDaysInMonth.Size = New System.Drawing.Size(52, 20)
        Me.txtDaysInMonth.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterOrEqual
        ConditionValidationRule1.ErrorText = "Value must be > 0"
        ConditionValidationRule1.Value1 = 1
        Me.DxValidationProvider1.SetValidationRule(Me.txtDaysInMonth, ConditionValidationRule1)
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(5, 11)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(164, 13)
        Me.LabelControl17.TabIndex = 0
        Me.LabelControl17.Text = "Class a month as how many days?"
        '
        'ckIncludesTax
        '
        Me.ckIncludesTax.Location = New System.Drawing.Point(6, 56)
        Me.ckIncludesTax.MenuManager = Me.BarManager1
        Me.ckIncludesTax.Name = "ckIncludesTax"
        Me.ckIncludesTax.Properties.Caption = "Rates Include Tax?"
        Me.ckIncludesTax.Size = New System.Drawing.Size(161, 19)
        Me.ckIncludesTax.TabIndex = 2
        '
        'ckBasedOnArrivalDateBandOnly
        '
        Me.ckBasedOnArrivalDateBandOnly.Location = New System.Drawing.Point(6, 31)
        Me.ckBasedOnArrivalDateBandOnly.MenuManager = Me.BarManager1
        Me.ckBasedOnArrivalDateBandOnly.Name = "ckBasedOnArrivalDateBandOnly"
        Me.ckBasedOnArrivalDateBandOnly.Properties.Caption = "Calculate rate based on arrival date band only?"
        Me.ckBasedOnArrivalDateBandOnly.Size = New System.Drawing.Size(282, 19)
        Me.ckBasedOnArrivalDateBandOnly.TabIndex = 1
        '
        'radEditSetDailyWeekly
        '
        Me.radEditSetDailyWeekly.EditValue = 0
        Me.radEditSetDailyWeekly.Location = New System.Drawing.Point(8, 81)
        Me.radEditSetDailyWeekly.MenuManager = Me.BarManager1
        Me.radEditSetDailyWeekly.Name = "radEditSetDailyWeekly"
        Me.radEditSetDailyWeekly.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Use daily rates"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Use weekly rates"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Use monthly rates")})
        Me.radEditSetDailyWeekly.Size = New System.Drawing.Size(122, 63)
        Me.radEditSetDailyWeekly.TabIndex = 3
        '
        'btnCancelRename
        '
        Me.btnCancelRename.Image = CType(resources.GetObject("btnCancelRename.Image"), System.Drawing.Image)
        Me.btnCancelRename.Location = New System.Drawing.Point(230, 162)
        Me.btnCancelRename.Name = "btnCancelRename"
        Me.btnCancelRename.Size = New System.Drawing.Size(80, 21)
        Me.btnCancelRename.TabIndex = 4
        Me.btnCancelRename.Text = "Cancel"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(10, 8)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(90, 13)
        Me.LabelControl6.TabIndex = 2
        Me.LabelControl6.Text = "Rename this set to"
        '
        'btnConfirmRenameSet
        '
        Me.btnConfirmRenameSet.Image = CType(resources.GetObject("btnConfirmRenameSet.Image"), System.Drawing.Image)
        Me.btnConfirmRenameSet.Location = New System.Drawing.Point(318, 162)
        Me.btnConfirmRenameSet.Name = "btnConfirmRenameSet"
        Me.btnConfirmRenameSet.Size = New System.Drawing.Size(79, 21)
        Me.btnConfirmRenameSet.TabIndex = 5
        Me.btnConfirmRenameSet.Text = "Update"
        '
        'txtRenameSet
        '
        Me.txtRenameSet.Location = New System.Drawing.Point(116, 5)
        Me.txtRenameSet.Name = "txtRenameSet"
        Me.txtRenameSet.Properties.MaxLength = 100
        Me.txtRenameSet.Size = New System.Drawing.Size(281, 20)
        Me.txtRenameSet.TabIndex = 0
        '
        'btnCopyRateSetbands
        '
        Me.btnCopyRateSetbands.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnCopyRateSetbands.DropDownControl = Me.popupCopySet
        Me.btnCopyRateSetbands.Image = CType(resources.GetObject("btnCopyRateSetbands.Image"), System.Drawing.Image)
        Me.btnCopyRateSetbands.Location = New System.Drawing.Point(338, 29)
        Me.btnCopyRateSetbands.Name = "btnCopyRateSetbands"
        Me.btnCopyRateSetbands.Size = New System.Drawing.Size(101, 21)
        ToolTipTitleItem45.Text = "Copy Rates"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = resources.GetString("ToolTipItem13.Text")
        SuperToolTip13.Items.Add(ToolTipTitleItem45)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.btnCopyRateSetbands.SuperTip = SuperToolTip13
        Me.btnCopyRateSetbands.TabIndex = 4
        Me.btnCopyRateSetbands.Text = "Copy Rates"
        '
        'popupCopySet
        '
        Me.popupCopySet.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupCopySet.CloseOnLostFocus = False
        Me.popupCopySet.CloseOnOuterMouseClick = False
        Me.popupCopySet.Controls.Add(Me.LabelControl3)
        Me.popupCopySet.Controls.Add(Me.radSelectCopy)
        Me.popupCopySet.Controls.Add(Me.cmbCopyRateSets)
        Me.popupCopySet.Controls.Add(Me.btnCancelCopyRateSet)
        Me.popupCopySet.Controls.Add(Me.LabelControl7)
        Me.popupCopySet.Controls.Add(Me.btnConfirmCopyRatesSet)
        Me.popupCopySet.Location = New System.Drawing.Point(967, 461)
        Me.popupCopySet.Manager = Me.BarManager1
        Me.popupCopySet.Name = "popupCopySet"
        Me.popupCopySet.ShowCloseButton = True
        Me.popupCopySet.Size = New System.Drawing.Size(388, 159)
        Me.popupCopySet.TabIndex = 13
        Me.popupCopySet.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl3.Location = New System.Drawing.Point(13, 109)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(256, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Note this will delete and recreate the current rate set"
        '
        'radSelectCopy
        '
        Me.radSelectCopy.EditValue = 0
        Me.radSelectCopy.Location = New System.Drawing.Point(13, 58)
        Me.radSelectCopy.MenuManager = Me.BarManager1
        Me.radSelectCopy.Name = "radSelectCopy"
        Me.radSelectCopy.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Copy Date Ranges and Rates"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Copy Date Ranges Only")})
        Me.radSelectCopy.Size = New System.Drawing.Size(187, 45)
        Me.radSelectCopy.TabIndex = 1
        '
        'cmbCopyRateSets
        '
        Me.cmbCopyRateSets.EditValue = ""
        Me.cmbCopyRateSets.Location = New System.Drawing.Point(10, 27)
        Me.cmbCopyRateSets.Name = "cmbCopyRateSets"
        Me.cmbCopyRateSets.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCopyRateSets.Properties.DisplayMember = "SetName"
        Me.cmbCopyRateSets.Properties.NullText = "No rate set selected"
        Me.cmbCopyRateSets.Properties.PopupFormSize = New System.Drawing.Size(386, 0)
        Me.cmbCopyRateSets.Properties.ValueMember = "ID"
        Me.cmbCopyRateSets.Properties.View = Me.GridView3
        Me.cmbCopyRateSets.Size = New System.Drawing.Size(364, 20)
        Me.cmbCopyRateSets.TabIndex = 0
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsCustomization.AllowFilter = False
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView3.OptionsView.EnableAppearanceOddRow = True
        Me.GridView3.OptionsView.ShowColumnHeaders = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowIndicator = False
        Me.GridView3.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn1"
        Me.GridColumn2.FieldName = "SetName"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'btnCancelCopyRateSet
        '
        Me.btnCancelCopyRateSet.Image = CType(resources.GetObject("btnCancelCopyRateSet.Image"), System.Drawing.Image)
        Me.btnCancelCopyRateSet.Location = New System.Drawing.Point(216, 128)
        Me.btnCancelCopyRateSet.Name = "btnCancelCopyRateSet"
        Me.btnCancelCopyRateSet.Size = New System.Drawing.Size(72, 21)
        Me.btnCancelCopyRateSet.TabIndex = 2
        Me.btnCancelCopyRateSet.Text = "Cancel"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(10, 8)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(134, 13)
        Me.LabelControl7.TabIndex = 2
        Me.LabelControl7.Text = "Select rate set to copy from"
        '
        'btnConfirmCopyRatesSet
        '
        Me.btnConfirmCopyRatesSet.Image = CType(resources.GetObject("btnConfirmCopyRatesSet.Image"), System.Drawing.Image)
        Me.btnConfirmCopyRatesSet.Location = New System.Drawing.Point(294, 128)
        Me.btnConfirmCopyRatesSet.Name = "btnConfirmCopyRatesSet"
        Me.btnConfirmCopyRatesSet.Size = New System.Drawing.Size(79, 21)
        Me.btnConfirmCopyRatesSet.TabIndex = 3
        Me.btnConfirmCopyRatesSet.Text = "Copy"
        '
        'tabAssignSets
        '
        Me.tabAssignSets.Controls.Add(Me.btnPrintRateAssignments)
        Me.tabAssignSets.Controls.Add(Me.gridPropertyRateAssignments)
        Me.tabAssignSets.Controls.Add(Me.LabelControl1)
        Me.tabAssignSets.Image = My.Resources.Resources.navPropertyDetalsIcon16
        Me.tabAssignSets.Name = "tabAssignSets"
        Me.tabAssignSets.Size = New System.Drawing.Size(1423, 849)
        Me.tabAssignSets.Text = "Assign Rate Sets to Properties"
        '
        'btnPrintRateAssignments
        '
        Me.btnPrintRateAssignments.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintRateAssignments.Location = New System.Drawing.Point(433, 3)
        Me.btnPrintRateAssignments.Name = "btnPrintRateAssignments"
        Me.btnPrintRateAssignments.Size = New System.Drawing.Size(68, 28)
        Me.btnPrintRateAssignments.TabIndex = 2
        Me.btnPrintRateAssignments.Text = "Print"
        '
        'gridPropertyRateAssignments
        '
        Me.gridPropertyRateAssignments.DataSource = Me.bsPropertyRatesAssignment
        Me.gridPropertyRateAssignments.Dock = System.Windows.Forms.DockStyle.Left
        Me.gridPropertyRateAssignments.Location = New System.Drawing.Point(0, 33)
        Me.gridPropertyRateAssignments.MainView = Me.GridViewPropertyRateAssignments
        Me.gridPropertyRateAssignments.MenuManager = Me.BarManager1
        Me.gridPropertyRateAssignments.Name = "gridPropertyRateAssignments"
        Me.gridPropertyRateAssignments.Padding = New System.Windows.Forms.Padding(0, 15, 0, 0)
        Me.gridPropertyRateAssignments.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbRateSetChooser})
        Me.gridPropertyRateAssignments.Size = New System.Drawing.Size(502, 816)
        Me.gridPropertyRateAssignments.TabIndex = 0
        Me.gridPropertyRateAssignments.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPropertyRateAssignments})
        '
        'bsPropertyRatesAssignment
        '
        '
        'GridViewPropertyRateAssignments
        '
        Me.GridViewPropertyRateAssignments.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4})
        Me.GridViewPropertyRateAssignments.GridControl = Me.gridPropertyRateAssignments
        Me.GridViewPropertyRateAssignments.Name = "GridViewPropertyRateAssignments"
        Me.GridViewPropertyRateAssignments.OptionsCustomization.AllowFilter = False
        Me.GridViewPropertyRateAssignments.OptionsCustomization.AllowGroup = False
        Me.GridViewPropertyRateAssignments.OptionsMenu.EnableColumnMenu = False
        Me.GridViewPropertyRateAssignments.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewPropertyRateAssignments.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewPropertyRateAssignments.OptionsView.ShowAutoFilterRow = True
        Me.GridViewPropertyRateAssignments.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewPropertyRateAssignments.OptionsView.ShowGroupPanel = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Property"
        Me.GridColumn3.FieldName = "MCPropertyName"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.FixedWidth = True
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 180
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Rates Set"
        Me.GridColumn4.ColumnEdit = Me.cmbRateSetChooser
        Me.GridColumn4.FieldName = "MCQuoteRateSetID"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 301
        '
        'cmbRateSetChooser
        '
        Me.cmbRateSetChooser.AutoHeight = False
        Me.cmbRateSetChooser.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRateSetChooser.DisplayMember = "SetName"
        Me.cmbRateSetChooser.Name = "cmbRateSetChooser"
        Me.cmbRateSetChooser.ValueMember = "ID"
        Me.cmbRateSetChooser.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn5})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.EnableAppearanceOddRow = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.RepositoryItemGridLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn5, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Select Rates Set"
        Me.GridColumn5.FieldName = "SetName"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Padding = New System.Windows.Forms.Padding(5, 10, 0, 10)
        Me.LabelControl1.Size = New System.Drawing.Size(324, 33)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "For each property specify the rate set band to use when quoting. "
        '
        'tbGeneralRateSettings
        '
        Me.tbGeneralRateSettings.Controls.Add(Me.GroupControl2)
        Me.tbGeneralRateSettings.Controls.Add(Me.GroupControl1)
        Me.tbGeneralRateSettings.Image = My.Resources.Resources.navReset16
        Me.tbGeneralRateSettings.Name = "tbGeneralRateSettings"
        Me.tbGeneralRateSettings.Size = New System.Drawing.Size(1423, 849)
        Me.tbGeneralRateSettings.Text = "General Rate Settings"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl13)
        Me.GroupControl2.Controls.Add(Me.cmbRateSets_DefaultDepartureDays)
        Me.GroupControl2.Controls.Add(Me.txtRateSets_DefaultMinNights)
        Me.GroupControl2.Controls.Add(Me.cmbRateSets_DefaultArrivalDays)
        Me.GroupControl2.Controls.Add(Me.LabelControl16)
        Me.GroupControl2.Controls.Add(Me.LabelControl15)
        Me.GroupControl2.Controls.Add(Me.LabelControl14)
        Me.GroupControl2.Location = New System.Drawing.Point(34, 220)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(481, 163)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Date Band Defaults"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(22, 37)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(147, 13)
        Me.LabelControl13.TabIndex = 10
        Me.LabelControl13.Text = "When adding a new date band"
        '
        'cmbRateSets_DefaultDepartureDays
        '
        Me.cmbRateSets_DefaultDepartureDays.Location = New System.Drawing.Point(327, 92)
        Me.cmbRateSets_DefaultDepartureDays.MenuManager = Me.BarManager1
        Me.cmbRateSets_DefaultDepartureDays.Name = "cmbRateSets_DefaultDepartureDays"
        Me.cmbRateSets_DefaultDepartureDays.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbRateSets_DefaultDepartureDays.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbRateSets_DefaultDepartureDays.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRateSets_DefaultDepartureDays.Properties.DropDownRows = 8
        Me.cmbRateSets_DefaultDepartureDays.Size = New System.Drawing.Size(122, 20)
        Me.cmbRateSets_DefaultDepartureDays.TabIndex = 9
        '
        'txtRateSets_DefaultMinNights
        '
        Me.txtRateSets_DefaultMinNights.EditValue = 0
        Me.txtRateSets_DefaultMinNights.Location = New System.Drawing.Point(396, 123)
        Me.txtRateSets_DefaultMinNights.MenuManager = Me.BarManager1
        Me.txtRateSets_DefaultMinNights.Name = "txtRateSets_DefaultMinNights"
        Me.txtRateSets_DefaultMinNights.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRateSets_DefaultMinNights.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRateSets_DefaultMinNights.Properties.Mask.EditMask = "\d+"
        Me.txtRateSets_DefaultMinNights.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtRateSets_DefaultMinNights.Properties.Mask.ShowPlaceHolders = False
        Me.txtRateSets_DefaultMinNights.Size = New System.Drawing.Size(53, 20)
        Me.txtRateSets_DefaultMinNights.TabIndex = 8
        '
        'cmbRateSets_DefaultArrivalDays
        '
        Me.cmbRateSets_DefaultArrivalDays.Location = New System.Drawing.Point(327, 60)
        Me.cmbRateSets_DefaultArrivalDays.MenuManager = Me.BarManager1
        Me.cmbRateSets_DefaultArrivalDays.Name = "cmbRateSets_DefaultArrivalDays"
        Me.cmbRateSets_DefaultArrivalDays.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbRateSets_DefaultArrivalDays.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbRateSets_DefaultArrivalDays.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRateSets_DefaultArrivalDays.Properties.DropDownRows = 8
        Me.cmbRateSets_DefaultArrivalDays.Size = New System.Drawing.Size(122, 20)
        Me.cmbRateSets_DefaultArrivalDays.TabIndex = 7
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(149, 126)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(147, 13)
        Me.LabelControl16.TabIndex = 6
        Me.LabelControl16.Text = "Default minimum nights stay to"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(149, 95)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(164, 13)
        Me.LabelControl15.TabIndex = 5
        Me.LabelControl15.Text = "Default allowed departure days to"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(149, 64)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(146, 13)
        Me.LabelControl14.TabIndex = 4
        Me.LabelControl14.Text = "Default allowed arrival days to"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl20)
        Me.GroupControl1.Controls.Add(Me.gleCurrencyDefault)
        Me.GroupControl1.Controls.Add(Me.ckRateSets_BasedOnArrivalDateBandOnly)
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Controls.Add(Me.ckRateSets_CombinationMonthlyCalcs)
        Me.GroupControl1.Controls.Add(Me.radRateSets_DefaultWDM)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.txtRateSets_DaysInMonth)
        Me.GroupControl1.Location = New System.Drawing.Point(34, 22)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(481, 182)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Rate Set Defaults"
        '
        'ckRateSets_BasedOnArrivalDateBandOnly
        '
        Me.ckRateSets_BasedOnArrivalDateBandOnly.Location = New System.Drawing.Point(22, 123)
        Me.ckRateSets_BasedOnArrivalDateBandOnly.MenuManager = Me.BarManager1
        Me.ckRateSets_BasedOnArrivalDateBandOnly.Name = "ckRateSets_BasedOnArrivalDateBandOnly"
        Me.ckRateSets_BasedOnArrivalDateBandOnly.Properties.Caption = "Quote rates based on arrival date band only (else pro-rate based on split of band" & _
    "s)"
        Me.ckRateSets_BasedOnArrivalDateBandOnly.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckRateSets_BasedOnArrivalDateBandOnly.Size = New System.Drawing.Size(427, 19)
        Me.ckRateSets_BasedOnArrivalDateBandOnly.TabIndex = 2
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(22, 41)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(197, 13)
        Me.LabelControl11.TabIndex = 1
        Me.LabelControl11.Text = "When creating a new rate set, default to"
        '
        'ckRateSets_CombinationMonthlyCalcs
        '
        Me.ckRateSets_CombinationMonthlyCalcs.Location = New System.Drawing.Point(110, 98)
        Me.ckRateSets_CombinationMonthlyCalcs.MenuManager = Me.BarManager1
        Me.ckRateSets_CombinationMonthlyCalcs.Name = "ckRateSets_CombinationMonthlyCalcs"
        Me.ckRateSets_CombinationMonthlyCalcs.Properties.Caption = "If a monthly rate set, combine daily, weekly and monthly rates?"
        Me.ckRateSets_CombinationMonthlyCalcs.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ckRateSets_CombinationMonthlyCalcs.Size = New System.Drawing.Size(339, 19)
        Me.ckRateSets_CombinationMonthlyCalcs.TabIndex = 3
        '
        'radRateSets_DefaultWDM
        '
        Me.radRateSets_DefaultWDM.EditValue = 0
        Me.radRateSets_DefaultWDM.Location = New System.Drawing.Point(243, 34)
        Me.radRateSets_DefaultWDM.MenuManager = Me.BarManager1
        Me.radRateSets_DefaultWDM.Name = "radRateSets_DefaultWDM"
        Me.radRateSets_DefaultWDM.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Daily"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Weekly"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Monthly")})
        Me.radRateSets_DefaultWDM.Size = New System.Drawing.Size(206, 26)
        Me.radRateSets_DefaultWDM.TabIndex = 2
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(113, 75)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(278, 13)
        Me.LabelControl10.TabIndex = 0
        Me.LabelControl10.Text = "If a monthly rate set, assume how many days in a month?"
        '
        'txtRateSets_DaysInMonth
        '
        Me.txtRateSets_DaysInMonth.EditValue = 0
        Me.txtRateSets_DaysInMonth.Location = New System.Drawing.Point(397, 72)
        Me.txtRateSets_DaysInMonth.MenuManager = Me.BarManager1
        Me.txtRateSets_DaysInMonth.Name = "txtRateSets_DaysInMonth"
        Me.txtRateSets_DaysInMonth.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRateSets_DaysInMonth.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRateSets_DaysInMonth.Properties.Mask.EditMask = "\d+"
        Me.txtRateSets_DaysInMonth.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtRateSets_DaysInMonth.Properties.Mask.ShowPlaceHolders = False
        Me.txtRateSets_DaysInMonth.Size = New System.Drawing.Size(52, 20)
        Me.txtRateSets_DaysInMonth.TabIndex = 1
        '
        'DxValidationProvider1
        '
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        '
        'colMissingBand
        '
        Me.colMissingBand.FieldName = "colMissingBand"
        Me.colMissingBand.Name = "colMissingBand"
        Me.colMissingBand.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colMissingBand.Visible = True
        Me.colMissingBand.VisibleIndex = 3
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(293, 151)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl20.TabIndex = 7
        Me.LabelControl20.Text = "Currency"
        '
        'gleCurrencyDefault
        '
        Me.gleCurrencyDefault.EditValue = ""
        Me.gleCurrencyDefault.Location = New System.Drawing.Point(343, 148)
        Me.gleCurrencyDefault.MenuManager = Me.BarManager1
        Me.gleCurrencyDefault.Name = "gleCurrencyDefault"
        Me.gleCurrencyDefault.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleCurrencyDefault.Properties.DisplayMember = "Code"
        Me.gleCurrencyDefault.Properties.NullText = ""
        Me.gleCurrencyDefault.Properties.ValueMember = "Code"
        Me.gleCurrencyDefault.Properties.View = Me.GridView5
        Me.gleCurrencyDefault.Size = New System.Drawing.Size(106, 20)
        Me.gleCurrencyDefault.TabIndex = 6
        '
        'GridView5
        '
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10, Me.GridColumn11})
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView5.OptionsView.EnableAppearanceOddRow = True
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn11, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Code"
        Me.GridColumn10.FieldName = "Code"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.FixedWidth = True
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        Me.GridColumn10.Width = 64
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Name"
        Me.GridColumn11.FieldName = "Name"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 1
        Me.GridColumn11.Width = 978
        '
        'panelMCRateSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabQuoteSettings)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "panelMCRateSettings"
        Me.Size = New System.Drawing.Size(1429, 880)
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFromDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabQuoteSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabQuoteSettings.ResumeLayout(False)
        Me.tabRateSets.ResumeLayout(False)
        CType(Me.pnlRateSets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRateSets.ResumeLayout(False)
        CType(Me.GridRateBands, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsRateBands, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewRateBands, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MRU35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbArrivalDepartureDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAddRateBand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAddRateBand.ResumeLayout(False)
        Me.grpAddRateBand.PerformLayout()
        CType(Me.txtMonthlyPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinNights.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFloorPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDailyPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteToDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteToDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWeeklyPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDateBand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDateBand.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.cmbRateSets.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSRateSets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupAddSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupAddSet.ResumeLayout(False)
        Me.popupAddSet.PerformLayout()
        CType(Me.gleCurrencyNew.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radNewSetDailyWeekly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewSetName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupRenameSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupRenameSet.ResumeLayout(False)
        Me.popupRenameSet.PerformLayout()
        CType(Me.gleCurrencyUpdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMonthlyOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMonthlyOptions.ResumeLayout(False)
        Me.pnlMonthlyOptions.PerformLayout()
        CType(Me.ckCombinationMonthlyCalcs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDaysInMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckIncludesTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckBasedOnArrivalDateBandOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radEditSetDailyWeekly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRenameSet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupCopySet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupCopySet.ResumeLayout(False)
        Me.popupCopySet.PerformLayout()
        CType(Me.radSelectCopy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCopyRateSets.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAssignSets.ResumeLayout(False)
        Me.tabAssignSets.PerformLayout()
        CType(Me.gridPropertyRateAssignments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsPropertyRatesAssignment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPropertyRateAssignments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRateSetChooser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbGeneralRateSettings.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.cmbRateSets_DefaultDepartureDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRateSets_DefaultMinNights.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRateSets_DefaultArrivalDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.ckRateSets_BasedOnArrivalDateBandOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckRateSets_CombinationMonthlyCalcs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radRateSets_DefaultWDM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRateSets_DaysInMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsGeneralRateSettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleCurrencyDefault.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
