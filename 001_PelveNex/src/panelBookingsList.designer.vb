Partial Class panelBookingsList
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panelBookingsList))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition5 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition6 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition7 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition8 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.colDateFrom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colTentitive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CheckEditBoolean = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colBackToBack = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateTo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCancelled = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEditTF = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.bsBookings = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridBookings = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBookings = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colBookingType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCPropertyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBookingCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemGridLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.BSBookingCategories = New System.Windows.Forms.BindingSource(Me.components)
        Me.RepositoryItemColorEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPoolHeat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAgent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSupersiteAgent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBookingRequirements = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNextBookingArriveDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTOPaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colImportedBookingRef = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBookingID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateAdded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSupplierRef = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateCancelled = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMCComms = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBaseRentalAmountExTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaxOnRental = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRentalIncTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCleaningFeeExTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaxOnCleaningFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCleaningFeeIncTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBookingFeeExTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaxOnBookingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBookingFeeIncTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPoolHeatExTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaxOnPoolHeat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPoolHeatIncTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colExtrasExTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaxOnExtras = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colExtrasIncTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalExTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalIncTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmountReceived = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmountDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserDefined = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBalanceDueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNights = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddress1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSupersiteAgentBooking = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCanAgentSeeMCAndPropertyDetails = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaxReportDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTentitiveExpiryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pnlBottomBar = New DevExpress.XtraEditors.PanelControl()
        Me.btnSetTaxReportDate = New DevExpress.XtraEditors.DropDownButton()
        Me.popupSetTaxReportDate = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnProcessTaxDate = New DevExpress.XtraEditors.SimpleButton()
        Me.radTaxReportDate = New DevExpress.XtraEditors.RadioGroup()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.mnuMoveBooking = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuCancelMoveBookingPopup = New DevExpress.XtraBars.BarButtonItem()
        Me.btnViewRatesAndExtras = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuBookingActionHistory = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuViewInBookingsManager = New DevExpress.XtraBars.BarButtonItem()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.imgFilter = New DevExpress.XtraEditors.PictureEdit()
        Me.btnLoadFilters = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSaveFilters = New DevExpress.XtraEditors.SimpleButton()
        Me.ckIncludeCancelled = New DevExpress.XtraEditors.CheckEdit()
        Me.ckIncludeFinancials = New DevExpress.XtraEditors.CheckEdit()
        Me.radSearchOnDate = New DevExpress.XtraEditors.RadioGroup()
        Me.dteStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.dteEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.btnDropDownSearch = New DevExpress.XtraEditors.DropDownButton()
        Me.popupSearch = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSearchString = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancelSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.txtBookingReference = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnRemoveFilters = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ckShowAgentBookings = New DevExpress.XtraEditors.CheckEdit()
        Me.ckShowNativeBookings = New DevExpress.XtraEditors.CheckEdit()
        Me.ckShowOutboundBookings = New DevExpress.XtraEditors.CheckEdit()
        Me.ckShowComments = New DevExpress.XtraEditors.CheckEdit()
        Me.ckViewFutureGuests = New DevExpress.XtraEditors.CheckEdit()
        Me.ckViewPreviousGuests = New DevExpress.XtraEditors.CheckEdit()
        Me.ckViewGuestsArrivingWithinWeek = New DevExpress.XtraEditors.CheckEdit()
        Me.ckViewCurrentGuests = New DevExpress.XtraEditors.CheckEdit()
        Me.ckViewGuestsArrivingToday = New DevExpress.XtraEditors.CheckEdit()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.popupMoveBooking = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.GridSplitContainer1 = New DevExpress.XtraGrid.GridSplitContainer()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        Me.dlgLoad = New System.Windows.Forms.OpenFileDialog()
        Me.FilterTimer = New System.Windows.Forms.Timer(Me.components)
        Me.btnResetFilter = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditBoolean, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditTF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSBookingCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBottomBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottomBar.SuspendLayout()
        CType(Me.popupSetTaxReportDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupSetTaxReportDate.SuspendLayout()
        CType(Me.radTaxReportDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.imgFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckIncludeCancelled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckIncludeFinancials.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radSearchOnDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.popupSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popupSearch.SuspendLayout()
        CType(Me.txtSearchString.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ckShowAgentBookings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowNativeBookings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowOutboundBookings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowComments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckViewFutureGuests.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckViewPreviousGuests.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckViewGuestsArrivingWithinWeek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckViewCurrentGuests.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckViewGuestsArrivingToday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popupMoveBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'colDateFrom
        '
        Me.colDateFrom.Caption = "Arrive"
        Me.colDateFrom.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colDateFrom.FieldName = "DateFrom"
        Me.colDateFrom.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colDateFrom.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateRange
        Me.colDateFrom.Name = "colDateFrom"
        Me.colDateFrom.OptionsColumn.AllowEdit = False
        Me.colDateFrom.OptionsColumn.AllowFocus = False
        Me.colDateFrom.OptionsColumn.ShowInExpressionEditor = False
        Me.colDateFrom.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colDateFrom.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateAlt
        Me.colDateFrom.Visible = True
        Me.colDateFrom.VisibleIndex = 5
        Me.colDateFrom.Width = 65
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colTentitive
        '
        Me.colTentitive.Caption = "Tentative"
        Me.colTentitive.ColumnEdit = Me.CheckEditBoolean
        Me.colTentitive.FieldName = "Tentitive"
        Me.colTentitive.Name = "colTentitive"
        Me.colTentitive.OptionsColumn.AllowEdit = False
        '
        'CheckEditBoolean
        '
        Me.CheckEditBoolean.AutoHeight = False
        Me.CheckEditBoolean.Caption = "Check"
        Me.CheckEditBoolean.Name = "CheckEditBoolean"
        '
        'colBackToBack
        '
        Me.colBackToBack.AppearanceHeader.Options.UseTextOptions = True
        Me.colBackToBack.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBackToBack.Caption = "B2B"
        Me.colBackToBack.FieldName = "BackToBack"
        Me.colBackToBack.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Value
        Me.colBackToBack.Name = "colBackToBack"
        Me.colBackToBack.OptionsColumn.AllowEdit = False
        Me.colBackToBack.OptionsColumn.AllowFocus = False
        Me.colBackToBack.OptionsColumn.FixedWidth = True
        Me.colBackToBack.OptionsColumn.ShowInExpressionEditor = False
        Me.colBackToBack.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colBackToBack.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colBackToBack.Width = 40
        '
        'colDateTo
        '
        Me.colDateTo.Caption = "Depart"
        Me.colDateTo.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colDateTo.FieldName = "DateTo"
        Me.colDateTo.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colDateTo.Name = "colDateTo"
        Me.colDateTo.OptionsColumn.AllowEdit = False
        Me.colDateTo.OptionsColumn.AllowFocus = False
        Me.colDateTo.OptionsColumn.ShowInExpressionEditor = False
        Me.colDateTo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colDateTo.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateAlt
        Me.colDateTo.Visible = True
        Me.colDateTo.VisibleIndex = 6
        Me.colDateTo.Width = 59
        '
        'colCancelled
        '
        Me.colCancelled.AppearanceCell.Options.UseTextOptions = True
        Me.colCancelled.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCancelled.AppearanceHeader.Options.UseTextOptions = True
        Me.colCancelled.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCancelled.Caption = "Cancelled?"
        Me.colCancelled.ColumnEdit = Me.RepositoryItemCheckEditTF
        Me.colCancelled.FieldName = "Cancelled"
        Me.colCancelled.Name = "colCancelled"
        Me.colCancelled.OptionsColumn.AllowEdit = False
        Me.colCancelled.OptionsColumn.AllowFocus = False
        Me.colCancelled.OptionsColumn.ShowInExpressionEditor = False
        '
        'RepositoryItemCheckEditTF
        '
        Me.RepositoryItemCheckEditTF.AutoHeight = False
        Me.RepositoryItemCheckEditTF.Caption = "Check"
        Me.RepositoryItemCheckEditTF.Name = "RepositoryItemCheckEditTF"
        '
        'GridBookings
        '
        Me.GridBookings.DataSource = Me.bsBookings
        Me.GridBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBookings.Location = New System.Drawing.Point(0, 0)
        Me.GridBookings.MainView = Me.GridViewBookings
        Me.GridBookings.Name = "GridBookings"
        Me.GridBookings.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit, Me.RepositoryItemDateEdit1, Me.RepositoryItemGridLookUpEdit1, Me.RepositoryItemCheckEditTF, Me.CheckEditBoolean})
        Me.GridBookings.Size = New System.Drawing.Size(801, 459)
        Me.GridBookings.TabIndex = 0
        Me.GridBookings.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBookings})
        '
        'GridViewBookings
        '
        Me.GridViewBookings.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBackToBack, Me.colBookingType, Me.colMCPropertyName, Me.colBookingCategory, Me.colDateFrom, Me.colDateTo, Me.colName, Me.colPoolHeat, Me.colAgent, Me.colSupersiteAgent, Me.colBookingRequirements, Me.colNextBookingArriveDate, Me.colTOPaid, Me.colImportedBookingRef, Me.colBookingID, Me.colDateAdded, Me.colSupplierRef, Me.colCancelled, Me.colDateCancelled, Me.colMCComms, Me.colBaseRentalAmountExTax, Me.colTaxOnRental, Me.colRentalIncTax, Me.colCleaningFeeExTax, Me.colTaxOnCleaningFee, Me.colCleaningFeeIncTax, Me.colBookingFeeExTax, Me.colTaxOnBookingFee, Me.colBookingFeeIncTax, Me.colPoolHeatExTax, Me.colTaxOnPoolHeat, Me.colPoolHeatIncTax, Me.colExtrasExTax, Me.colTaxOnExtras, Me.colExtrasIncTax, Me.colTotalExTax, Me.colTotalTax, Me.colTotalIncTax, Me.colAmountReceived, Me.colAmountDue, Me.colUserDefined, Me.colBalanceDueDate, Me.colNights, Me.colAddress1, Me.colSupersiteAgentBooking, Me.colCanAgentSeeMCAndPropertyDetails, Me.colTaxReportDate, Me.colTentitive, Me.colTentitiveExpiryDate})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Green
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition1.Expression = "[DateFrom] < Today() And [DateTo] > Today()"
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.colDateFrom
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Between
        StyleFormatCondition2.Value1 = New Date(2009, 9, 16, 0, 0, 0, 0)
        StyleFormatCondition2.Value2 = New Date(2009, 9, 16, 23, 59, 59, 0)
        StyleFormatCondition3.Appearance.ForeColor = System.Drawing.Color.Blue
        StyleFormatCondition3.Appearance.Options.UseForeColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.colDateFrom
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Between
        StyleFormatCondition3.Value1 = New Date(2009, 9, 17, 0, 0, 0, 0)
        StyleFormatCondition3.Value2 = New Date(2009, 9, 23, 0, 0, 0, 0)
        StyleFormatCondition4.Appearance.BackColor = System.Drawing.Color.Red
        StyleFormatCondition4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition4.Appearance.ForeColor = System.Drawing.Color.White
        StyleFormatCondition4.Appearance.Options.UseBackColor = True
        StyleFormatCondition4.Appearance.Options.UseFont = True
        StyleFormatCondition4.Appearance.Options.UseForeColor = True
        StyleFormatCondition4.ApplyToRow = True
        StyleFormatCondition4.Column = Me.colTentitive
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition4.Value1 = True
        StyleFormatCondition5.Appearance.BackColor = System.Drawing.Color.LightYellow
        StyleFormatCondition5.Appearance.BackColor2 = System.Drawing.Color.White
        StyleFormatCondition5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition5.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        StyleFormatCondition5.Appearance.Options.UseBackColor = True
        StyleFormatCondition5.Appearance.Options.UseFont = True
        StyleFormatCondition5.ApplyToRow = True
        StyleFormatCondition5.Column = Me.colBackToBack
        StyleFormatCondition5.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition5.Value1 = -1
        StyleFormatCondition6.Appearance.ForeColor = System.Drawing.SystemColors.GrayText
        StyleFormatCondition6.Appearance.Options.UseForeColor = True
        StyleFormatCondition6.ApplyToRow = True
        StyleFormatCondition6.Column = Me.colDateTo
        StyleFormatCondition6.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition6.Expression = "[DateTo] < Today()"
        StyleFormatCondition7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout)
        StyleFormatCondition7.Appearance.Options.UseFont = True
        StyleFormatCondition7.ApplyToRow = True
        StyleFormatCondition7.Column = Me.colCancelled
        StyleFormatCondition7.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition7.Value1 = True
        Me.GridViewBookings.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3, StyleFormatCondition4, StyleFormatCondition5, StyleFormatCondition6, StyleFormatCondition7})
        Me.GridViewBookings.GridControl = Me.GridBookings
        Me.GridViewBookings.GroupCount = 1
        Me.GridViewBookings.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MCCommission", Me.colMCComms, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "RentalExTax", Me.colBaseRentalAmountExTax, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TaxOnRental", Me.colTaxOnRental, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "RentalIncTax", Me.colRentalIncTax, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CleaningFeeExTax", Me.colCleaningFeeExTax, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TaxOnCleaningFee", Me.colTaxOnCleaningFee, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CleaningFeeIncTax", Me.colCleaningFeeIncTax, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BookingFeeExTax", Me.colBookingFeeExTax, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TaxOnBookingFee", Me.colTaxOnBookingFee, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BookingFeeIncTax", Me.colBookingFeeIncTax, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PoolHeatExTax", Me.colPoolHeatExTax, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TaxOnPoolHeat", Me.colTaxOnPoolHeat, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PoolHeatIncTax", Me.colPoolHeatIncTax, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ExtrasExTax", Me.colExtrasExTax, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TaxOnExtras", Me.colTaxOnExtras, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ExtrasIncTax", Me.colExtrasIncTax, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalExTax", Me.colTotalExTax, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalTax", Me.colTotalTax, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalIncTax", Me.colTotalIncTax, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "colUserDefined", Me.colUserDefined, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AmountReceived", Me.colAmountReceived, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AmountDue", Me.colAmountDue, "{0:0.00}")})
        Me.GridViewBookings.Name = "GridViewBookings"
        Me.GridViewBookings.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewBookings.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewBookings.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewBookings.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDownFocused
        Me.GridViewBookings.OptionsLayout.LayoutVersion = "3.88"
        Me.GridViewBookings.OptionsPrint.AutoWidth = False
        Me.GridViewBookings.OptionsPrint.ExpandAllDetails = True
        Me.GridViewBookings.OptionsPrint.PrintPreview = True
        Me.GridViewBookings.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewBookings.OptionsView.AnimationType = DevExpress.XtraGrid.Views.Base.GridAnimationType.AnimateAllContent
        Me.GridViewBookings.OptionsView.AutoCalcPreviewLineCount = True
        Me.GridViewBookings.OptionsView.ColumnAutoWidth = False
        Me.GridViewBookings.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewBookings.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewBookings.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridViewBookings.OptionsView.ShowAutoFilterRow = True
        Me.GridViewBookings.OptionsView.ShowFooter = True
        Me.GridViewBookings.OptionsView.ShowGroupedColumns = True
        Me.GridViewBookings.PreviewFieldName = "Comments"
        Me.GridViewBookings.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDateFrom, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colBookingType
        '
        Me.colBookingType.Caption = "Type (Int)"
        Me.colBookingType.CustomizationCaption = "Booking Type (Int)"
        Me.colBookingType.FieldName = "BookingType"
        Me.colBookingType.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colBookingType.Name = "colBookingType"
        Me.colBookingType.OptionsColumn.AllowFocus = False
        Me.colBookingType.OptionsColumn.FixedWidth = True
        Me.colBookingType.Visible = True
        Me.colBookingType.VisibleIndex = 1
        Me.colBookingType.Width = 20
        '
        'colMCPropertyName
        '
        Me.colMCPropertyName.Caption = "Property"
        Me.colMCPropertyName.FieldName = "MCPropertyName"
        Me.colMCPropertyName.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colMCPropertyName.Name = "colMCPropertyName"
        Me.colMCPropertyName.OptionsColumn.AllowEdit = False
        Me.colMCPropertyName.OptionsColumn.AllowFocus = False
        Me.colMCPropertyName.OptionsColumn.ShowInExpressionEditor = False
        Me.colMCPropertyName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colMCPropertyName.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colMCPropertyName.Visible = True
        Me.colMCPropertyName.VisibleIndex = 4
        Me.colMCPropertyName.Width = 87
        '
        'colBookingCategory
        '
        Me.colBookingCategory.Caption = "Cat"
        Me.colBookingCategory.ColumnEdit = Me.RepositoryItemGridLookUpEdit1
        Me.colBookingCategory.CustomizationCaption = "Booking Category"
        Me.colBookingCategory.FieldName = "BookingCategory"
        Me.colBookingCategory.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colBookingCategory.MinWidth = 45
        Me.colBookingCategory.Name = "colBookingCategory"
        Me.colBookingCategory.OptionsColumn.AllowEdit = False
        Me.colBookingCategory.OptionsColumn.AllowFocus = False
        Me.colBookingCategory.OptionsColumn.FixedWidth = True
        Me.colBookingCategory.OptionsColumn.ShowInExpressionEditor = False
        Me.colBookingCategory.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colBookingCategory.ToolTip = "Booking Category"
        Me.colBookingCategory.Visible = True
        Me.colBookingCategory.VisibleIndex = 3
        Me.colBookingCategory.Width = 45
        '
        'RepositoryItemGridLookUpEdit1
        '
        Me.RepositoryItemGridLookUpEdit1.AutoHeight = False
        Me.RepositoryItemGridLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemGridLookUpEdit1.DataSource = Me.BSBookingCategories
        Me.RepositoryItemGridLookUpEdit1.DisplayMember = "Code"
        Me.RepositoryItemGridLookUpEdit1.Name = "RepositoryItemGridLookUpEdit1"
        Me.RepositoryItemGridLookUpEdit1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemColorEdit1})
        Me.RepositoryItemGridLookUpEdit1.ValueMember = "ID"
        Me.RepositoryItemGridLookUpEdit1.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemColorEdit1
        '
        Me.RepositoryItemColorEdit1.AutoHeight = False
        Me.RepositoryItemColorEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemColorEdit1.Name = "RepositoryItemColorEdit1"
        Me.RepositoryItemColorEdit1.StoreColorAsInteger = True
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition8.Appearance.ForeColor = System.Drawing.Color.Gray
        StyleFormatCondition8.Appearance.Options.UseForeColor = True
        StyleFormatCondition8.ApplyToRow = True
        StyleFormatCondition8.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition8.Expression = "[MCUserID] == 0"
        Me.RepositoryItemGridLookUpEdit1View.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition8})
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Code"
        Me.GridColumn2.CustomizationCaption = "Code"
        Me.GridColumn2.FieldName = "Code"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Description"
        Me.GridColumn3.FieldName = "Description"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Color"
        Me.GridColumn4.ColumnEdit = Me.RepositoryItemColorEdit1
        Me.GridColumn4.FieldName = "Color"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "MCUserID"
        Me.GridColumn5.FieldName = "MCUserID"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.ShowInCustomizationForm = False
        '
        'colName
        '
        Me.colName.Caption = "Guest"
        Me.colName.FieldName = "Name"
        Me.colName.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colName.Name = "colName"
        Me.colName.OptionsColumn.AllowEdit = False
        Me.colName.OptionsColumn.AllowFocus = False
        Me.colName.OptionsColumn.ShowInExpressionEditor = False
        Me.colName.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 7
        Me.colName.Width = 98
        '
        'colPoolHeat
        '
        Me.colPoolHeat.Caption = "PH"
        Me.colPoolHeat.FieldName = "PoolHeat"
        Me.colPoolHeat.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colPoolHeat.Name = "colPoolHeat"
        Me.colPoolHeat.OptionsColumn.AllowEdit = False
        Me.colPoolHeat.OptionsColumn.AllowFocus = False
        Me.colPoolHeat.OptionsColumn.FixedWidth = True
        Me.colPoolHeat.OptionsColumn.ShowInExpressionEditor = False
        Me.colPoolHeat.OptionsFilter.AllowAutoFilter = False
        Me.colPoolHeat.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colPoolHeat.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colPoolHeat.Visible = True
        Me.colPoolHeat.VisibleIndex = 2
        Me.colPoolHeat.Width = 30
        '
        'colAgent
        '
        Me.colAgent.Caption = "Contact Agent"
        Me.colAgent.FieldName = "Agent"
        Me.colAgent.Name = "colAgent"
        Me.colAgent.OptionsColumn.AllowEdit = False
        Me.colAgent.OptionsColumn.AllowFocus = False
        Me.colAgent.OptionsColumn.ShowInExpressionEditor = False
        Me.colAgent.Width = 99
        '
        'colSupersiteAgent
        '
        Me.colSupersiteAgent.Caption = "Supersite Agent"
        Me.colSupersiteAgent.FieldName = "SupersiteAgent"
        Me.colSupersiteAgent.Name = "colSupersiteAgent"
        Me.colSupersiteAgent.OptionsColumn.AllowEdit = False
        Me.colSupersiteAgent.OptionsColumn.AllowFocus = False
        Me.colSupersiteAgent.OptionsColumn.ShowInExpressionEditor = False
        Me.colSupersiteAgent.Width = 109
        '
        'colBookingRequirements
        '
        Me.colBookingRequirements.Caption = "Requirements"
        Me.colBookingRequirements.FieldName = "BookingRequirements"
        Me.colBookingRequirements.Name = "colBookingRequirements"
        Me.colBookingRequirements.OptionsColumn.AllowEdit = False
        Me.colBookingRequirements.OptionsColumn.AllowFocus = False
        Me.colBookingRequirements.OptionsColumn.FixedWidth = True
        Me.colBookingRequirements.OptionsColumn.ShowInExpressionEditor = False
        Me.colBookingRequirements.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colBookingRequirements.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.List
        Me.colBookingRequirements.Visible = True
        Me.colBookingRequirements.VisibleIndex = 8
        Me.colBookingRequirements.Width = 78
        '
        'colNextBookingArriveDate
        '
        Me.colNextBookingArriveDate.Caption = "Next Booking"
        Me.colNextBookingArriveDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colNextBookingArriveDate.FieldName = "NextBookingArriveDate"
        Me.colNextBookingArriveDate.MinWidth = 100
        Me.colNextBookingArriveDate.Name = "colNextBookingArriveDate"
        Me.colNextBookingArriveDate.OptionsColumn.AllowEdit = False
        Me.colNextBookingArriveDate.OptionsColumn.AllowFocus = False
        Me.colNextBookingArriveDate.OptionsColumn.ReadOnly = True
        Me.colNextBookingArriveDate.OptionsColumn.ShowInExpressionEditor = False
        Me.colNextBookingArriveDate.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateAlt
        Me.colNextBookingArriveDate.ToolTip = "Date of arrival of next booking"
        Me.colNextBookingArriveDate.Visible = True
        Me.colNextBookingArriveDate.VisibleIndex = 9
        Me.colNextBookingArriveDate.Width = 100
        '
        'colTOPaid
        '
        Me.colTOPaid.AppearanceHeader.Options.UseTextOptions = True
        Me.colTOPaid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTOPaid.Caption = "T.O. Paid?"
        Me.colTOPaid.ColumnEdit = Me.RepositoryItemCheckEdit
        Me.colTOPaid.FieldName = "PaidByTO"
        Me.colTOPaid.MinWidth = 70
        Me.colTOPaid.Name = "colTOPaid"
        Me.colTOPaid.OptionsColumn.FixedWidth = True
        Me.colTOPaid.OptionsColumn.ShowInExpressionEditor = False
        Me.colTOPaid.Visible = True
        Me.colTOPaid.VisibleIndex = 10
        Me.colTOPaid.Width = 70
        '
        'RepositoryItemCheckEdit
        '
        Me.RepositoryItemCheckEdit.AutoHeight = False
        Me.RepositoryItemCheckEdit.Caption = "Check"
        Me.RepositoryItemCheckEdit.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.RepositoryItemCheckEdit.Name = "RepositoryItemCheckEdit"
        Me.RepositoryItemCheckEdit.ValueChecked = -1
        Me.RepositoryItemCheckEdit.ValueUnchecked = 0
        '
        'colImportedBookingRef
        '
        Me.colImportedBookingRef.Caption = "Imported Booking Ref"
        Me.colImportedBookingRef.CustomizationCaption = "Imported Booking Ref"
        Me.colImportedBookingRef.FieldName = "ImportedBookingRef"
        Me.colImportedBookingRef.Name = "colImportedBookingRef"
        Me.colImportedBookingRef.OptionsColumn.AllowEdit = False
        Me.colImportedBookingRef.OptionsColumn.AllowFocus = False
        Me.colImportedBookingRef.OptionsColumn.ShowInExpressionEditor = False
        '
        'colBookingID
        '
        Me.colBookingID.Caption = "Ref"
        Me.colBookingID.CustomizationCaption = "Booking Reference"
        Me.colBookingID.FieldName = "ID"
        Me.colBookingID.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.colBookingID.Name = "colBookingID"
        Me.colBookingID.OptionsColumn.AllowEdit = False
        Me.colBookingID.OptionsColumn.AllowFocus = False
        Me.colBookingID.OptionsColumn.FixedWidth = True
        Me.colBookingID.OptionsColumn.ShowInExpressionEditor = False
        Me.colBookingID.Visible = True
        Me.colBookingID.VisibleIndex = 0
        Me.colBookingID.Width = 73
        '
        'colDateAdded
        '
        Me.colDateAdded.Caption = "Date Added"
        Me.colDateAdded.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colDateAdded.FieldName = "DateAdded"
        Me.colDateAdded.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateRange
        Me.colDateAdded.Name = "colDateAdded"
        Me.colDateAdded.OptionsColumn.AllowEdit = False
        Me.colDateAdded.OptionsColumn.AllowFocus = False
        Me.colDateAdded.OptionsColumn.ShowInExpressionEditor = False
        Me.colDateAdded.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.colDateAdded.Visible = True
        Me.colDateAdded.VisibleIndex = 13
        Me.colDateAdded.Width = 89
        '
        'colSupplierRef
        '
        Me.colSupplierRef.Caption = "Supplier Ref"
        Me.colSupplierRef.FieldName = "AgentBookingRef"
        Me.colSupplierRef.Name = "colSupplierRef"
        Me.colSupplierRef.OptionsColumn.AllowEdit = False
        Me.colSupplierRef.OptionsColumn.AllowFocus = False
        Me.colSupplierRef.OptionsColumn.ShowInExpressionEditor = False
        '
        'colDateCancelled
        '
        Me.colDateCancelled.Caption = "Date Cancelled"
        Me.colDateCancelled.DisplayFormat.FormatString = "d"
        Me.colDateCancelled.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateCancelled.FieldName = "DateCancelled"
        Me.colDateCancelled.Name = "colDateCancelled"
        Me.colDateCancelled.OptionsColumn.AllowEdit = False
        Me.colDateCancelled.OptionsColumn.AllowFocus = False
        Me.colDateCancelled.OptionsColumn.ShowInExpressionEditor = False
        Me.colDateCancelled.Width = 91
        '
        'colMCComms
        '
        Me.colMCComms.AppearanceCell.Options.UseTextOptions = True
        Me.colMCComms.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMCComms.AppearanceHeader.Options.UseTextOptions = True
        Me.colMCComms.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMCComms.Caption = "MC Comms"
        Me.colMCComms.DisplayFormat.FormatString = "0.00"
        Me.colMCComms.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMCComms.FieldName = "MCCommission"
        Me.colMCComms.GroupFormat.FormatString = "0.00"
        Me.colMCComms.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMCComms.Name = "colMCComms"
        Me.colMCComms.OptionsColumn.AllowEdit = False
        Me.colMCComms.OptionsColumn.AllowFocus = False
        Me.colMCComms.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MCCommission", "{0:0.00}")})
        Me.colMCComms.Width = 81
        '
        'colBaseRentalAmountExTax
        '
        Me.colBaseRentalAmountExTax.AppearanceCell.Options.UseTextOptions = True
        Me.colBaseRentalAmountExTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBaseRentalAmountExTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colBaseRentalAmountExTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBaseRentalAmountExTax.Caption = "Rental (ex tax)"
        Me.colBaseRentalAmountExTax.DisplayFormat.FormatString = "0.00"
        Me.colBaseRentalAmountExTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaseRentalAmountExTax.FieldName = "RentalExTax"
        Me.colBaseRentalAmountExTax.GroupFormat.FormatString = "0.00"
        Me.colBaseRentalAmountExTax.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaseRentalAmountExTax.Name = "colBaseRentalAmountExTax"
        Me.colBaseRentalAmountExTax.OptionsColumn.AllowEdit = False
        Me.colBaseRentalAmountExTax.OptionsColumn.AllowFocus = False
        Me.colBaseRentalAmountExTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "RentalExTax", "{0:0.00}")})
        Me.colBaseRentalAmountExTax.Width = 93
        '
        'colTaxOnRental
        '
        Me.colTaxOnRental.AppearanceCell.Options.UseTextOptions = True
        Me.colTaxOnRental.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTaxOnRental.AppearanceHeader.Options.UseTextOptions = True
        Me.colTaxOnRental.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTaxOnRental.Caption = "Tax on Rental"
        Me.colTaxOnRental.DisplayFormat.FormatString = "0.00"
        Me.colTaxOnRental.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxOnRental.FieldName = "TaxOnRental"
        Me.colTaxOnRental.GroupFormat.FormatString = "0.00"
        Me.colTaxOnRental.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxOnRental.Name = "colTaxOnRental"
        Me.colTaxOnRental.OptionsColumn.AllowEdit = False
        Me.colTaxOnRental.OptionsColumn.AllowFocus = False
        Me.colTaxOnRental.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TaxOnRental", "{0:0.00}")})
        Me.colTaxOnRental.Width = 86
        '
        'colRentalIncTax
        '
        Me.colRentalIncTax.AppearanceCell.Options.UseTextOptions = True
        Me.colRentalIncTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colRentalIncTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colRentalIncTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colRentalIncTax.Caption = "Rental (inc tax)"
        Me.colRentalIncTax.DisplayFormat.FormatString = "0.00"
        Me.colRentalIncTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRentalIncTax.FieldName = "RentalIncTax"
        Me.colRentalIncTax.GroupFormat.FormatString = "0.00"
        Me.colRentalIncTax.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRentalIncTax.Name = "colRentalIncTax"
        Me.colRentalIncTax.OptionsColumn.AllowEdit = False
        Me.colRentalIncTax.OptionsColumn.AllowFocus = False
        Me.colRentalIncTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "RentalIncTax", "{0:0.00}")})
        Me.colRentalIncTax.Width = 87
        '
        'colCleaningFeeExTax
        '
        Me.colCleaningFeeExTax.AppearanceCell.Options.UseTextOptions = True
        Me.colCleaningFeeExTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colCleaningFeeExTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colCleaningFeeExTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colCleaningFeeExTax.Caption = "Clean Fee (ex tax)"
        Me.colCleaningFeeExTax.DisplayFormat.FormatString = "0.00"
        Me.colCleaningFeeExTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCleaningFeeExTax.FieldName = "CleaningFeeExTax"
        Me.colCleaningFeeExTax.GroupFormat.FormatString = "0.00"
        Me.colCleaningFeeExTax.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCleaningFeeExTax.Name = "colCleaningFeeExTax"
        Me.colCleaningFeeExTax.OptionsColumn.AllowEdit = False
        Me.colCleaningFeeExTax.OptionsColumn.AllowFocus = False
        Me.colCleaningFeeExTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CleaningFeeExTax", "{0:0.00}")})
        Me.colCleaningFeeExTax.Width = 103
        '
        'colTaxOnCleaningFee
        '
        Me.colTaxOnCleaningFee.AppearanceCell.Options.UseTextOptions = True
        Me.colTaxOnCleaningFee.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTaxOnCleaningFee.AppearanceHeader.Options.UseTextOptions = True
        Me.colTaxOnCleaningFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTaxOnCleaningFee.Caption = "Tax on Cleaning Fee"
        Me.colTaxOnCleaningFee.DisplayFormat.FormatString = "0.00"
        Me.colTaxOnCleaningFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxOnCleaningFee.FieldName = "TaxOnCleaningFee"
        Me.colTaxOnCleaningFee.GroupFormat.FormatString = "0.00"
        Me.colTaxOnCleaningFee.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxOnCleaningFee.Name = "colTaxOnCleaningFee"
        Me.colTaxOnCleaningFee.OptionsColumn.AllowEdit = False
        Me.colTaxOnCleaningFee.OptionsColumn.AllowFocus = False
        Me.colTaxOnCleaningFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TaxOnCleaningFee", "{0:0.00}")})
        Me.colTaxOnCleaningFee.Width = 117
        '
        'colCleaningFeeIncTax
        '
        Me.colCleaningFeeIncTax.AppearanceCell.Options.UseTextOptions = True
        Me.colCleaningFeeIncTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colCleaningFeeIncTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colCleaningFeeIncTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colCleaningFeeIncTax.Caption = "Cleaning Fee (inc tax)"
        Me.colCleaningFeeIncTax.DisplayFormat.FormatString = "0.00"
        Me.colCleaningFeeIncTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCleaningFeeIncTax.FieldName = "CleaningFeeIncTax"
        Me.colCleaningFeeIncTax.GroupFormat.FormatString = "0.00"
        Me.colCleaningFeeIncTax.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCleaningFeeIncTax.Name = "colCleaningFeeIncTax"
        Me.colCleaningFeeIncTax.OptionsColumn.AllowEdit = False
        Me.colCleaningFeeIncTax.OptionsColumn.AllowFocus = False
        Me.colCleaningFeeIncTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CleaningFeeIncTax", "{0:0.00}")})
        Me.colCleaningFeeIncTax.Width = 118
        '
        'colBookingFeeExTax
        '
        Me.colBookingFeeExTax.AppearanceCell.Options.UseTextOptions = True
        Me.colBookingFeeExTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBookingFeeExTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colBookingFeeExTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBookingFeeExTax.Caption = "Booking Fee (ex tax)"
        Me.colBookingFeeExTax.DisplayFormat.FormatString = "0.00"
        Me.colBookingFeeExTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBookingFeeExTax.FieldName = "BookingFeeExTax"
        Me.colBookingFeeExTax.GroupFormat.FormatString = "0.00"
        Me.colBookingFeeExTax.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBookingFeeExTax.Name = "colBookingFeeExTax"
        Me.colBookingFeeExTax.OptionsColumn.AllowEdit = False
        Me.colBookingFeeExTax.OptionsColumn.AllowFocus = False
        Me.colBookingFeeExTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BookingFeeExTax", "{0:0.00}")})
        Me.colBookingFeeExTax.Width = 113
        '
        'colTaxOnBookingFee
        '
        Me.colTaxOnBookingFee.AppearanceCell.Options.UseTextOptions = True
        Me.colTaxOnBookingFee.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTaxOnBookingFee.AppearanceHeader.Options.UseTextOptions = True
        Me.colTaxOnBookingFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTaxOnBookingFee.Caption = "Tax on Booking Fee"
        Me.colTaxOnBookingFee.DisplayFormat.FormatString = "0.00"
        Me.colTaxOnBookingFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxOnBookingFee.FieldName = "TaxOnBookingFee"
        Me.colTaxOnBookingFee.GroupFormat.FormatString = "0.00"
        Me.colTaxOnBookingFee.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxOnBookingFee.Name = "colTaxOnBookingFee"
        Me.colTaxOnBookingFee.OptionsColumn.AllowEdit = False
        Me.colTaxOnBookingFee.OptionsColumn.AllowFocus = False
        Me.colTaxOnBookingFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TaxOnBookingFee", "{0:0.00}")})
        Me.colTaxOnBookingFee.Width = 113
        '
        'colBookingFeeIncTax
        '
        Me.colBookingFeeIncTax.AppearanceCell.Options.UseTextOptions = True
        Me.colBookingFeeIncTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBookingFeeIncTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colBookingFeeIncTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBookingFeeIncTax.Caption = "Booking Fee (inc tax)"
        Me.colBookingFeeIncTax.DisplayFormat.FormatString = "0.00"
        Me.colBookingFeeIncTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBookingFeeIncTax.FieldName = "BookingFeeIncTax"
        Me.colBookingFeeIncTax.GroupFormat.FormatString = "0.00"
        Me.colBookingFeeIncTax.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBookingFeeIncTax.Name = "colBookingFeeIncTax"
        Me.colBookingFeeIncTax.OptionsColumn.AllowEdit = False
        Me.colBookingFeeIncTax.OptionsColumn.AllowFocus = False
        Me.colBookingFeeIncTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BookingFeeIncTax", "{0:0.00}")})
        Me.colBookingFeeIncTax.Width = 114
        '
        'colPoolHeatExTax
        '
        Me.colPoolHeatExTax.AppearanceCell.Options.UseTextOptions = True
        Me.colPoolHeatExTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colPoolHeatExTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colPoolHeatExTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colPoolHeatExTax.Caption = "Pool Heat (ex tax)"
        Me.colPoolHeatExTax.DisplayFormat.FormatString = "0.00"
        Me.colPoolHeatExTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPoolHeatExTax.FieldName = "PoolHeatExTax"
        Me.colPoolHeatExTax.GroupFormat.FormatString = "0.00"
        Me.colPoolHeatExTax.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPoolHeatExTax.Name = "colPoolHeatExTax"
        Me.colPoolHeatExTax.OptionsColumn.AllowEdit = False
        Me.colPoolHeatExTax.OptionsColumn.AllowFocus = False
        Me.colPoolHeatExTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PoolHeatExTax", "{0:0.00}")})
        Me.colPoolHeatExTax.Width = 101
        '
        'colTaxOnPoolHeat
        '
        Me.colTaxOnPoolHeat.AppearanceCell.Options.UseTextOptions = True
        Me.colTaxOnPoolHeat.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTaxOnPoolHeat.AppearanceHeader.Options.UseTextOptions = True
        Me.colTaxOnPoolHeat.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTaxOnPoolHeat.Caption = "Tax on Pool Heat"
        Me.colTaxOnPoolHeat.DisplayFormat.FormatString = "0.00"
        Me.colTaxOnPoolHeat.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxOnPoolHeat.FieldName = "TaxOnPoolHeat"
        Me.colTaxOnPoolHeat.GroupFormat.FormatString = "0.00"
        Me.colTaxOnPoolHeat.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxOnPoolHeat.Name = "colTaxOnPoolHeat"
        Me.colTaxOnPoolHeat.OptionsColumn.AllowEdit = False
        Me.colTaxOnPoolHeat.OptionsColumn.AllowFocus = False
        Me.colTaxOnPoolHeat.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TaxOnPoolHeat", "{0:0.00}")})
        Me.colTaxOnPoolHeat.Width = 101
        '
        'colPoolHeatIncTax
        '
        Me.colPoolHeatIncTax.AppearanceCell.Options.UseTextOptions = True
        Me.colPoolHeatIncTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colPoolHeatIncTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colPoolHeatIncTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colPoolHeatIncTax.Caption = "Pool Heat (inc tax)"
        Me.colPoolHeatIncTax.DisplayFormat.FormatString = "0.00"
        Me.colPoolHeatIncTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPoolHeatIncTax.FieldName = "PoolHeatIncTax"
        Me.colPoolHeatIncTax.GroupFormat.FormatString = "0.00"
        Me.colPoolHeatIncTax.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPoolHeatIncTax.Name = "colPoolHeatIncTax"
        Me.colPoolHeatIncTax.OptionsColumn.AllowEdit = False
        Me.colPoolHeatIncTax.OptionsColumn.AllowFocus = False
        Me.colPoolHeatIncTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PoolHeatIncTax", "{0:0.00}")})
        Me.colPoolHeatIncTax.Width = 102
        '
        'colExtrasExTax
        '
        Me.colExtrasExTax.AppearanceCell.Options.UseTextOptions = True
        Me.colExtrasExTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colExtrasExTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colExtrasExTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colExtrasExTax.Caption = "Extras (ex tax)"
        Me.colExtrasExTax.DisplayFormat.FormatString = "0.00"
        Me.colExtrasExTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colExtrasExTax.FieldName = "ExtrasExTax"
        Me.colExtrasExTax.GroupFormat.FormatString = "0.00"
        Me.colExtrasExTax.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colExtrasExTax.Name = "colExtrasExTax"
        Me.colExtrasExTax.OptionsColumn.AllowEdit = False
        Me.colExtrasExTax.OptionsColumn.AllowFocus = False
        Me.colExtrasExTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ExtrasExTax", "{0:0.00}")})
        Me.colExtrasExTax.Width = 92
        '
        'colTaxOnExtras
        '
        Me.colTaxOnExtras.AppearanceCell.Options.UseTextOptions = True
        Me.colTaxOnExtras.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTaxOnExtras.AppearanceHeader.Options.UseTextOptions = True
        Me.colTaxOnExtras.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTaxOnExtras.Caption = "Tax on Extras"
        Me.colTaxOnExtras.DisplayFormat.FormatString = "0.00"
        Me.colTaxOnExtras.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxOnExtras.FieldName = "TaxOnExtras"
        Me.colTaxOnExtras.GroupFormat.FormatString = "0.00"
        Me.colTaxOnExtras.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxOnExtras.Name = "colTaxOnExtras"
        Me.colTaxOnExtras.OptionsColumn.AllowEdit = False
        Me.colTaxOnExtras.OptionsColumn.AllowFocus = False
        Me.colTaxOnExtras.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TaxOnExtras", "{0:0.00}")})
        Me.colTaxOnExtras.Width = 86
        '
        'colExtrasIncTax
        '
        Me.colExtrasIncTax.AppearanceCell.Options.UseTextOptions = True
        Me.colExtrasIncTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colExtrasIncTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colExtrasIncTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colExtrasIncTax.Caption = "Extras (inc tax)"
        Me.colExtrasIncTax.DisplayFormat.FormatString = "0.00"
        Me.colExtrasIncTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colExtrasIncTax.FieldName = "ExtrasIncTax"
        Me.colExtrasIncTax.GroupFormat.FormatString = "0.00"
        Me.colExtrasIncTax.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colExtrasIncTax.Name = "colExtrasIncTax"
        Me.colExtrasIncTax.OptionsColumn.AllowEdit = False
        Me.colExtrasIncTax.OptionsColumn.AllowFocus = False
        Me.colExtrasIncTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ExtrasIncTax", "{0:0.00}")})
        Me.colExtrasIncTax.Width = 93
        '
        'colTotalExTax
        '
        Me.colTotalExTax.AppearanceCell.Options.UseTextOptions = True
        Me.colTotalExTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTotalExTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colTotalExTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTotalExTax.Caption = "Total (ex tax)"
        Me.colTotalExTax.DisplayFormat.FormatString = "0.00"
        Me.colTotalExTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalExTax.FieldName = "TotalExTax"
        Me.colTotalExTax.GroupFormat.FormatString = "0.00"
        Me.colTotalExTax.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalExTax.Name = "colTotalExTax"
        Me.colTotalExTax.OptionsColumn.AllowEdit = False
        Me.colTotalExTax.OptionsColumn.AllowFocus = False
        Me.colTotalExTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalExTax", "{0:0.00}")})
        Me.colTotalExTax.Width = 85
        '
        'colTotalTax
        '
        Me.colTotalTax.AppearanceCell.Options.UseTextOptions = True
        Me.colTotalTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTotalTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colTotalTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTotalTax.Caption = "Total Tax"
        Me.colTotalTax.DisplayFormat.FormatString = "0.00"
        Me.colTotalTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalTax.FieldName = "TotalTax"
        Me.colTotalTax.GroupFormat.FormatString = "0.00"
        Me.colTotalTax.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalTax.Name = "colTotalTax"
        Me.colTotalTax.OptionsColumn.AllowEdit = False
        Me.colTotalTax.OptionsColumn.AllowFocus = False
        Me.colTotalTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalTax", "{0:0.00}")})
        '
        'colTotalIncTax
        '
        Me.colTotalIncTax.AppearanceCell.Options.UseTextOptions = True
        Me.colTotalIncTax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTotalIncTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colTotalIncTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTotalIncTax.Caption = "Total (inc tax)"
        Me.colTotalIncTax.DisplayFormat.FormatString = "0.00"
        Me.colTotalIncTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalIncTax.FieldName = "TotalIncTax"
        Me.colTotalIncTax.GroupFormat.FormatString = "0.00"
        Me.colTotalIncTax.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalIncTax.Name = "colTotalIncTax"
        Me.colTotalIncTax.OptionsColumn.AllowEdit = False
        Me.colTotalIncTax.OptionsColumn.AllowFocus = False
        Me.colTotalIncTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalIncTax", "{0:0.00}")})
        Me.colTotalIncTax.Width = 88
        '
        'colAmountReceived
        '
        Me.colAmountReceived.AppearanceCell.Options.UseTextOptions = True
        Me.colAmountReceived.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAmountReceived.AppearanceHeader.Options.UseTextOptions = True
        Me.colAmountReceived.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAmountReceived.Caption = "Amount Received"
        Me.colAmountReceived.DisplayFormat.FormatString = "0.00"
        Me.colAmountReceived.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmountReceived.FieldName = "AmountReceived"
        Me.colAmountReceived.GroupFormat.FormatString = "0.00"
        Me.colAmountReceived.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmountReceived.Name = "colAmountReceived"
        Me.colAmountReceived.OptionsColumn.AllowEdit = False
        Me.colAmountReceived.OptionsColumn.AllowFocus = False
        Me.colAmountReceived.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AmountReceived", "{0:0.00}")})
        Me.colAmountReceived.Width = 103
        '
        'colAmountDue
        '
        Me.colAmountDue.AppearanceCell.Options.UseTextOptions = True
        Me.colAmountDue.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAmountDue.AppearanceHeader.Options.UseTextOptions = True
        Me.colAmountDue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAmountDue.Caption = "Amount Due"
        Me.colAmountDue.DisplayFormat.FormatString = "0.00"
        Me.colAmountDue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmountDue.FieldName = "AmountDue"
        Me.colAmountDue.GroupFormat.FormatString = "0.00"
        Me.colAmountDue.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmountDue.Name = "colAmountDue"
        Me.colAmountDue.OptionsColumn.AllowEdit = False
        Me.colAmountDue.OptionsColumn.AllowFocus = False
        Me.colAmountDue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AmountDue", "{0:0.00}")})
        Me.colAmountDue.Width = 78
        '
        'colUserDefined
        '
        Me.colUserDefined.AppearanceCell.Options.UseTextOptions = True
        Me.colUserDefined.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colUserDefined.AppearanceHeader.Options.UseTextOptions = True
        Me.colUserDefined.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colUserDefined.Caption = "Custom"
        Me.colUserDefined.DisplayFormat.FormatString = "0.00"
        Me.colUserDefined.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colUserDefined.FieldName = "colUserDefined"
        Me.colUserDefined.GroupFormat.FormatString = "0.00"
        Me.colUserDefined.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colUserDefined.Name = "colUserDefined"
        Me.colUserDefined.OptionsColumn.ShowInExpressionEditor = False
        Me.colUserDefined.ShowUnboundExpressionMenu = True
        Me.colUserDefined.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "colUserDefined", "{0:0.00}")})
        Me.colUserDefined.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'colBalanceDueDate
        '
        Me.colBalanceDueDate.Caption = "Balance Due Date"
        Me.colBalanceDueDate.DisplayFormat.FormatString = "d"
        Me.colBalanceDueDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colBalanceDueDate.FieldName = "BalanceDueDate"
        Me.colBalanceDueDate.Name = "colBalanceDueDate"
        Me.colBalanceDueDate.OptionsColumn.AllowEdit = False
        Me.colBalanceDueDate.OptionsColumn.AllowFocus = False
        Me.colBalanceDueDate.OptionsFilter.AllowFilterModeChanging = DevExpress.Utils.DefaultBoolean.[True]
        Me.colBalanceDueDate.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.DateSmart
        Me.colBalanceDueDate.Width = 104
        '
        'colNights
        '
        Me.colNights.AppearanceCell.Options.UseTextOptions = True
        Me.colNights.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNights.AppearanceHeader.Options.UseTextOptions = True
        Me.colNights.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNights.Caption = "Nights"
        Me.colNights.FieldName = "NumNights"
        Me.colNights.Name = "colNights"
        Me.colNights.OptionsColumn.AllowEdit = False
        Me.colNights.OptionsColumn.AllowFocus = False
        Me.colNights.OptionsColumn.FixedWidth = True
        Me.colNights.Width = 80
        '
        'colAddress1
        '
        Me.colAddress1.Caption = "Address 1"
        Me.colAddress1.FieldName = "Address1"
        Me.colAddress1.Name = "colAddress1"
        Me.colAddress1.OptionsColumn.AllowEdit = False
        Me.colAddress1.OptionsColumn.AllowFocus = False
        Me.colAddress1.OptionsColumn.FixedWidth = True
        Me.colAddress1.Width = 149
        '
        'colSupersiteAgentBooking
        '
        Me.colSupersiteAgentBooking.Caption = "Supersite Agent Booking?"
        Me.colSupersiteAgentBooking.ColumnEdit = Me.RepositoryItemCheckEditTF
        Me.colSupersiteAgentBooking.FieldName = "IsSupersiteAgentBooking"
        Me.colSupersiteAgentBooking.Name = "colSupersiteAgentBooking"
        Me.colSupersiteAgentBooking.OptionsColumn.AllowEdit = False
        Me.colSupersiteAgentBooking.Visible = True
        Me.colSupersiteAgentBooking.VisibleIndex = 11
        Me.colSupersiteAgentBooking.Width = 134
        '
        'colCanAgentSeeMCAndPropertyDetails
        '
        Me.colCanAgentSeeMCAndPropertyDetails.Caption = "Can Agent See MC And Property Details?"
        Me.colCanAgentSeeMCAndPropertyDetails.ColumnEdit = Me.RepositoryItemCheckEditTF
        Me.colCanAgentSeeMCAndPropertyDetails.FieldName = "CanAgentSeeMCAndPropertyDetails"
        Me.colCanAgentSeeMCAndPropertyDetails.Name = "colCanAgentSeeMCAndPropertyDetails"
        Me.colCanAgentSeeMCAndPropertyDetails.Visible = True
        Me.colCanAgentSeeMCAndPropertyDetails.VisibleIndex = 12
        Me.colCanAgentSeeMCAndPropertyDetails.Width = 216
        '
        'colTaxReportDate
        '
        Me.colTaxReportDate.Caption = "Tax Report Date"
        Me.colTaxReportDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colTaxReportDate.FieldName = "TaxReportDate"
        Me.colTaxReportDate.Name = "colTaxReportDate"
        Me.colTaxReportDate.Visible = True
        Me.colTaxReportDate.VisibleIndex = 15
        Me.colTaxReportDate.Width = 99
        '
        'colTentitiveExpiryDate
        '
        Me.colTentitiveExpiryDate.Caption = "Tentative Expiry Date"
        Me.colTentitiveExpiryDate.FieldName = "TentitiveExpireDate"
        Me.colTentitiveExpiryDate.Name = "colTentitiveExpiryDate"
        Me.colTentitiveExpiryDate.Visible = True
        Me.colTentitiveExpiryDate.VisibleIndex = 14
        '
        'pnlBottomBar
        '
        Me.pnlBottomBar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBottomBar.Controls.Add(Me.btnSetTaxReportDate)
        Me.pnlBottomBar.Controls.Add(Me.btnExport)
        Me.pnlBottomBar.Controls.Add(Me.GroupControl3)
        Me.pnlBottomBar.Controls.Add(Me.GroupControl2)
        Me.pnlBottomBar.Controls.Add(Me.GroupControl1)
        Me.pnlBottomBar.Controls.Add(Me.btnPrint)
        Me.pnlBottomBar.Location = New System.Drawing.Point(12, 526)
        Me.pnlBottomBar.Name = "pnlBottomBar"
        Me.pnlBottomBar.Size = New System.Drawing.Size(1050, 131)
        Me.pnlBottomBar.TabIndex = 1
        '
        'btnSetTaxReportDate
        '
        Me.btnSetTaxReportDate.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnSetTaxReportDate.DropDownControl = Me.popupSetTaxReportDate
        Me.btnSetTaxReportDate.Image = CType(resources.GetObject("btnSetTaxReportDate.Image"), System.Drawing.Image)
        Me.btnSetTaxReportDate.Location = New System.Drawing.Point(756, 16)
        Me.btnSetTaxReportDate.MenuManager = Me.BarManager1
        Me.btnSetTaxReportDate.Name = "btnSetTaxReportDate"
        Me.btnSetTaxReportDate.Size = New System.Drawing.Size(88, 27)
        Me.btnSetTaxReportDate.TabIndex = 18
        Me.btnSetTaxReportDate.Text = "Tax Date"
        '
        'popupSetTaxReportDate
        '
        Me.popupSetTaxReportDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupSetTaxReportDate.Controls.Add(Me.LabelControl4)
        Me.popupSetTaxReportDate.Controls.Add(Me.btnProcessTaxDate)
        Me.popupSetTaxReportDate.Controls.Add(Me.radTaxReportDate)
        Me.popupSetTaxReportDate.Controls.Add(Me.LabelControl3)
        Me.popupSetTaxReportDate.Location = New System.Drawing.Point(119, 689)
        Me.popupSetTaxReportDate.Manager = Me.BarManager1
        Me.popupSetTaxReportDate.Name = "popupSetTaxReportDate"
        Me.popupSetTaxReportDate.ShowCloseButton = True
        Me.popupSetTaxReportDate.Size = New System.Drawing.Size(184, 156)
        Me.popupSetTaxReportDate.TabIndex = 16
        Me.popupSetTaxReportDate.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(12, 81)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(162, 38)
        Me.LabelControl4.TabIndex = 5
        Me.LabelControl4.Text = "Note, this processes dates for the current filtered results only"
        '
        'btnProcessTaxDate
        '
        Me.btnProcessTaxDate.Image = CType(resources.GetObject("btnProcessTaxDate.Image"), System.Drawing.Image)
        Me.btnProcessTaxDate.Location = New System.Drawing.Point(104, 125)
        Me.btnProcessTaxDate.Name = "btnProcessTaxDate"
        Me.btnProcessTaxDate.Size = New System.Drawing.Size(70, 22)
        Me.btnProcessTaxDate.TabIndex = 4
        Me.btnProcessTaxDate.Text = "Proceed"
        '
        'radTaxReportDate
        '
        Me.radTaxReportDate.EditValue = 0
        Me.radTaxReportDate.Location = New System.Drawing.Point(12, 32)
        Me.radTaxReportDate.MenuManager = Me.BarManager1
        Me.radTaxReportDate.Name = "radTaxReportDate"
        Me.radTaxReportDate.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Arrival Date"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Departure Date")})
        Me.radTaxReportDate.Size = New System.Drawing.Size(162, 43)
        Me.radTaxReportDate.TabIndex = 1
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.mnuMoveBooking, Me.mnuCancelMoveBookingPopup, Me.btnViewRatesAndExtras, Me.mnuBookingActionHistory, Me.mnuViewInBookingsManager})
        Me.BarManager1.MaxItemId = 5
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1098, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 874)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1098, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 874)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1098, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 874)
        '
        'mnuMoveBooking
        '
        Me.mnuMoveBooking.Caption = "Move Booking..."
        Me.mnuMoveBooking.Glyph = My.Resources.Resources.navBookingOverlap16
        Me.mnuMoveBooking.Id = 0
        Me.mnuMoveBooking.Name = "mnuMoveBooking"
        '
        'mnuCancelMoveBookingPopup
        '
        Me.mnuCancelMoveBookingPopup.Caption = "Close"
        Me.mnuCancelMoveBookingPopup.Glyph = My.Resources.Resources.navClose
        Me.mnuCancelMoveBookingPopup.Id = 1
        Me.mnuCancelMoveBookingPopup.Name = "mnuCancelMoveBookingPopup"
        '
        'btnViewRatesAndExtras
        '
        Me.btnViewRatesAndExtras.Caption = "Total Booking Summary"
        Me.btnViewRatesAndExtras.Glyph = My.Resources.Resources.navTotalBookingSummary
        Me.btnViewRatesAndExtras.Id = 2
        Me.btnViewRatesAndExtras.Name = "btnViewRatesAndExtras"
        '
        'mnuBookingActionHistory
        '
        Me.mnuBookingActionHistory.Caption = "Booking Action History"
        Me.mnuBookingActionHistory.Glyph = My.Resources.Resources.navInfo16
        Me.mnuBookingActionHistory.Id = 3
        Me.mnuBookingActionHistory.Name = "mnuBookingActionHistory"
        '
        'mnuViewInBookingsManager
        '
        Me.mnuViewInBookingsManager.Caption = "View in Bookings Manager"
        Me.mnuViewInBookingsManager.Glyph = My.Resources.Resources.navBackToBack16
        Me.mnuViewInBookingsManager.Id = 4
        Me.mnuViewInBookingsManager.Name = "mnuViewInBookingsManager"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 13)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(162, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Set blank tax report date fields to"
        '
        'btnExport
        '
        Me.btnExport.Image = My.Resources.Resources.webIcon16x161
        Me.btnExport.Location = New System.Drawing.Point(756, 51)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(88, 25)
        Me.btnExport.TabIndex = 17
        Me.btnExport.Text = "Export xls"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.btnResetFilter)
        Me.GroupControl3.Controls.Add(Me.imgFilter)
        Me.GroupControl3.Controls.Add(Me.btnLoadFilters)
        Me.GroupControl3.Controls.Add(Me.btnSaveFilters)
        Me.GroupControl3.Controls.Add(Me.ckIncludeCancelled)
        Me.GroupControl3.Controls.Add(Me.ckIncludeFinancials)
        Me.GroupControl3.Controls.Add(Me.radSearchOnDate)
        Me.GroupControl3.Controls.Add(Me.dteStartDate)
        Me.GroupControl3.Controls.Add(Me.LabelControl7)
        Me.GroupControl3.Controls.Add(Me.LabelControl8)
        Me.GroupControl3.Controls.Add(Me.btnRefresh)
        Me.GroupControl3.Controls.Add(Me.dteEndDate)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl3.Location = New System.Drawing.Point(384, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(333, 131)
        Me.GroupControl3.TabIndex = 16
        Me.GroupControl3.Text = "Filters"
        '
        'imgFilter
        '
        Me.imgFilter.EditValue = resources.GetObject("imgFilter.EditValue")
        Me.imgFilter.Location = New System.Drawing.Point(189, 101)
        Me.imgFilter.MenuManager = Me.BarManager1
        Me.imgFilter.Name = "imgFilter"
        Me.imgFilter.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.imgFilter.Properties.Appearance.Options.UseBackColor = True
        Me.imgFilter.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.imgFilter.Properties.ReadOnly = True
        Me.imgFilter.Properties.ShowMenu = False
        Me.imgFilter.Size = New System.Drawing.Size(33, 25)
        Me.imgFilter.TabIndex = 17
        Me.imgFilter.Visible = False
        '
        'btnLoadFilters
        '
        Me.btnLoadFilters.Image = CType(resources.GetObject("btnLoadFilters.Image"), System.Drawing.Image)
        Me.btnLoadFilters.Location = New System.Drawing.Point(113, 101)
        Me.btnLoadFilters.Name = "btnLoadFilters"
        Me.btnLoadFilters.Size = New System.Drawing.Size(70, 25)
        Me.btnLoadFilters.TabIndex = 16
        Me.btnLoadFilters.Text = "Load.."
        '
        'btnSaveFilters
        '
        Me.btnSaveFilters.Image = CType(resources.GetObject("btnSaveFilters.Image"), System.Drawing.Image)
        Me.btnSaveFilters.Location = New System.Drawing.Point(113, 70)
        Me.btnSaveFilters.Name = "btnSaveFilters"
        Me.btnSaveFilters.Size = New System.Drawing.Size(70, 25)
        Me.btnSaveFilters.TabIndex = 9
        Me.btnSaveFilters.Text = "Save.."
        '
        'ckIncludeCancelled
        '
        Me.ckIncludeCancelled.Location = New System.Drawing.Point(219, 44)
        Me.ckIncludeCancelled.MenuManager = Me.BarManager1
        Me.ckIncludeCancelled.Name = "ckIncludeCancelled"
        Me.ckIncludeCancelled.Properties.Caption = "Include Cancelled?"
        Me.ckIncludeCancelled.Size = New System.Drawing.Size(112, 19)
        Me.ckIncludeCancelled.TabIndex = 15
        '
        'ckIncludeFinancials
        '
        Me.ckIncludeFinancials.Location = New System.Drawing.Point(219, 23)
        Me.ckIncludeFinancials.MenuManager = Me.BarManager1
        Me.ckIncludeFinancials.Name = "ckIncludeFinancials"
        Me.ckIncludeFinancials.Properties.Caption = "Include financials?"
        Me.ckIncludeFinancials.Size = New System.Drawing.Size(112, 19)
        Me.ckIncludeFinancials.TabIndex = 14
        '
        'radSearchOnDate
        '
        Me.radSearchOnDate.EditValue = 0
        Me.radSearchOnDate.Location = New System.Drawing.Point(5, 66)
        Me.radSearchOnDate.MenuManager = Me.BarManager1
        Me.radSearchOnDate.Name = "radSearchOnDate"
        Me.radSearchOnDate.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Rental dates"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Date booked"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Date Cancelled", False)})
        Me.radSearchOnDate.Size = New System.Drawing.Size(102, 60)
        Me.radSearchOnDate.TabIndex = 13
        '
        'dteStartDate
        '
        Me.dteStartDate.EditValue = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dteStartDate.Location = New System.Drawing.Point(5, 40)
        Me.dteStartDate.MenuManager = Me.BarManager1
        Me.dteStartDate.Name = "dteStartDate"
        Me.dteStartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteStartDate.Properties.MinValue = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dteStartDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteStartDate.Size = New System.Drawing.Size(102, 20)
        Me.dteStartDate.TabIndex = 10
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(5, 24)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl7.TabIndex = 9
        Me.LabelControl7.Text = "Start Date"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(113, 24)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl8.TabIndex = 11
        Me.LabelControl8.Text = "End Date"
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(259, 101)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(69, 25)
        Me.btnRefresh.TabIndex = 6
        Me.btnRefresh.Text = "Refresh"
        '
        'dteEndDate
        '
        Me.dteEndDate.EditValue = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dteEndDate.Location = New System.Drawing.Point(113, 40)
        Me.dteEndDate.MenuManager = Me.BarManager1
        Me.dteEndDate.Name = "dteEndDate"
        Me.dteEndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEndDate.Properties.MinValue = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dteEndDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dteEndDate.Size = New System.Drawing.Size(102, 20)
        Me.dteEndDate.TabIndex = 12
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.btnDropDownSearch)
        Me.GroupControl2.Controls.Add(Me.btnRemoveFilters)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl2.Location = New System.Drawing.Point(303, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(81, 131)
        Me.GroupControl2.TabIndex = 15
        Me.GroupControl2.Text = "Search"
        '
        'btnDropDownSearch
        '
        Me.btnDropDownSearch.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnDropDownSearch.DropDownControl = Me.popupSearch
        Me.btnDropDownSearch.Image = My.Resources.Resources.Search16px
        Me.btnDropDownSearch.Location = New System.Drawing.Point(5, 35)
        Me.btnDropDownSearch.MenuManager = Me.BarManager1
        Me.btnDropDownSearch.Name = "btnDropDownSearch"
        Me.btnDropDownSearch.Size = New System.Drawing.Size(70, 25)
        Me.btnDropDownSearch.TabIndex = 8
        Me.btnDropDownSearch.Text = "Search"
        '
        'popupSearch
        '
        Me.popupSearch.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.popupSearch.Controls.Add(Me.LabelControl2)
        Me.popupSearch.Controls.Add(Me.txtSearchString)
        Me.popupSearch.Controls.Add(Me.LabelControl1)
        Me.popupSearch.Controls.Add(Me.btnCancelSearch)
        Me.popupSearch.Controls.Add(Me.btnSearch)
        Me.popupSearch.Controls.Add(Me.txtBookingReference)
        Me.popupSearch.Controls.Add(Me.LabelControl6)
        Me.popupSearch.Controls.Add(Me.LabelControl5)
        Me.popupSearch.Location = New System.Drawing.Point(563, 675)
        Me.popupSearch.Manager = Me.BarManager1
        Me.popupSearch.Name = "popupSearch"
        Me.popupSearch.Size = New System.Drawing.Size(354, 145)
        Me.popupSearch.TabIndex = 6
        Me.popupSearch.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(5, 89)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(179, 44)
        Me.LabelControl2.TabIndex = 7
        Me.LabelControl2.Text = "Note: When using this search function, the dates entered in the 'Date Range' filt" & _
    "er box are ignored"
        '
        'txtSearchString
        '
        Me.txtSearchString.Location = New System.Drawing.Point(130, 35)
        Me.txtSearchString.MenuManager = Me.BarManager1
        Me.txtSearchString.Name = "txtSearchString"
        Me.txtSearchString.Size = New System.Drawing.Size(218, 20)
        Me.txtSearchString.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(18, 57)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(330, 16)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "This can be part of Guest Name or Imported Ref or Supplier Ref"
        '
        'btnCancelSearch
        '
        Me.btnCancelSearch.Image = My.Resources.Resources.navCancel16
        Me.btnCancelSearch.Location = New System.Drawing.Point(207, 106)
        Me.btnCancelSearch.Name = "btnCancelSearch"
        Me.btnCancelSearch.Size = New System.Drawing.Size(64, 27)
        Me.btnCancelSearch.TabIndex = 5
        Me.btnCancelSearch.Text = "Cancel"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.Search16px
        Me.btnSearch.Location = New System.Drawing.Point(277, 106)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(71, 27)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        '
        'txtBookingReference
        '
        Me.txtBookingReference.Location = New System.Drawing.Point(130, 9)
        Me.txtBookingReference.MenuManager = Me.BarManager1
        Me.txtBookingReference.Name = "txtBookingReference"
        Me.txtBookingReference.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBookingReference.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBookingReference.Properties.Mask.EditMask = "[0-9]+"
        Me.txtBookingReference.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtBookingReference.Properties.Mask.ShowPlaceHolders = False
        Me.txtBookingReference.Size = New System.Drawing.Size(82, 20)
        Me.txtBookingReference.TabIndex = 2
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(5, 38)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl6.TabIndex = 1
        Me.LabelControl6.Text = "or Search Text"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(5, 12)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(119, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Cylavio Booking Reference"
        '
        'btnRemoveFilters
        '
        Me.btnRemoveFilters.Image = CType(resources.GetObject("btnRemoveFilters.Image"), System.Drawing.Image)
        Me.btnRemoveFilters.Location = New System.Drawing.Point(5, 66)
        Me.btnRemoveFilters.Name = "btnRemoveFilters"
        Me.btnRemoveFilters.Size = New System.Drawing.Size(70, 24)
        Me.btnRemoveFilters.TabIndex = 6
        Me.btnRemoveFilters.Text = "Clear"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.ckShowAgentBookings)
        Me.GroupControl1.Controls.Add(Me.ckShowNativeBookings)
        Me.GroupControl1.Controls.Add(Me.ckShowOutboundBookings)
        Me.GroupControl1.Controls.Add(Me.ckShowComments)
        Me.GroupControl1.Controls.Add(Me.ckViewFutureGuests)
        Me.GroupControl1.Controls.Add(Me.ckViewPreviousGuests)
        Me.GroupControl1.Controls.Add(Me.ckViewGuestsArrivingWithinWeek)
        Me.GroupControl1.Controls.Add(Me.ckViewCurrentGuests)
        Me.GroupControl1.Controls.Add(Me.ckViewGuestsArrivingToday)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(303, 131)
        Me.GroupControl1.TabIndex = 14
        Me.GroupControl1.Text = "Color Key / Filter"
        '
        'ckShowAgentBookings
        '
        Me.ckShowAgentBookings.EditValue = True
        Me.ckShowAgentBookings.Location = New System.Drawing.Point(142, 48)
        Me.ckShowAgentBookings.MenuManager = Me.BarManager1
        Me.ckShowAgentBookings.Name = "ckShowAgentBookings"
        Me.ckShowAgentBookings.Properties.Caption = "Show Agent Bookings"
        Me.ckShowAgentBookings.Size = New System.Drawing.Size(155, 19)
        ToolTipTitleItem1.Text = "Agent Bookings"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Agent bookings are bookings made by a Supersite agent in to one of your proprties" & _
    " that you manage"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ckShowAgentBookings.SuperTip = SuperToolTip1
        Me.ckShowAgentBookings.TabIndex = 25
        '
        'ckShowNativeBookings
        '
        Me.ckShowNativeBookings.EditValue = True
        Me.ckShowNativeBookings.Location = New System.Drawing.Point(142, 28)
        Me.ckShowNativeBookings.MenuManager = Me.BarManager1
        Me.ckShowNativeBookings.Name = "ckShowNativeBookings"
        Me.ckShowNativeBookings.Properties.Caption = "Show Native Bookings"
        Me.ckShowNativeBookings.Size = New System.Drawing.Size(155, 19)
        ToolTipTitleItem2.Text = "Native Bookings"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Native bookings are bookings you have placed in your own properties that you mana" & _
    "ge. This may include tour operator bookings that were not booked via the Supersi" & _
    "te system"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ckShowNativeBookings.SuperTip = SuperToolTip2
        Me.ckShowNativeBookings.TabIndex = 24
        '
        'ckShowOutboundBookings
        '
        Me.ckShowOutboundBookings.Location = New System.Drawing.Point(142, 69)
        Me.ckShowOutboundBookings.MenuManager = Me.BarManager1
        Me.ckShowOutboundBookings.Name = "ckShowOutboundBookings"
        Me.ckShowOutboundBookings.Properties.Caption = "Show Outbound Bookings"
        Me.ckShowOutboundBookings.Size = New System.Drawing.Size(155, 19)
        ToolTipTitleItem3.Text = "Outbound Bookings"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Outbound bookings are bookings made by you in to properties managed by another s" & _
    "upplier. In this case you are the Supersite Agent"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ckShowOutboundBookings.SuperTip = SuperToolTip3
        Me.ckShowOutboundBookings.TabIndex = 23
        '
        'ckShowComments
        '
        Me.ckShowComments.Location = New System.Drawing.Point(142, 107)
        Me.ckShowComments.MenuManager = Me.BarManager1
        Me.ckShowComments.Name = "ckShowComments"
        Me.ckShowComments.Properties.Caption = "Show Comments"
        Me.ckShowComments.Size = New System.Drawing.Size(130, 19)
        Me.ckShowComments.TabIndex = 22
        '
        'ckViewFutureGuests
        '
        Me.ckViewFutureGuests.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "BookingsListViewFuture", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckViewFutureGuests.EditValue = True
        Me.ckViewFutureGuests.Location = New System.Drawing.Point(15, 107)
        Me.ckViewFutureGuests.MenuManager = Me.BarManager1
        Me.ckViewFutureGuests.Name = "ckViewFutureGuests"
        Me.ckViewFutureGuests.Properties.Caption = "Other Future Guests"
        Me.ckViewFutureGuests.Size = New System.Drawing.Size(132, 19)
        Me.ckViewFutureGuests.TabIndex = 21
        '
        'ckViewPreviousGuests
        '
        Me.ckViewPreviousGuests.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "BookingsListViewPreviousGuests", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckViewPreviousGuests.EditValue = True
        Me.ckViewPreviousGuests.Location = New System.Drawing.Point(15, 28)
        Me.ckViewPreviousGuests.MenuManager = Me.BarManager1
        Me.ckViewPreviousGuests.Name = "ckViewPreviousGuests"
        Me.ckViewPreviousGuests.Properties.Appearance.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ckViewPreviousGuests.Properties.Appearance.Options.UseForeColor = True
        Me.ckViewPreviousGuests.Properties.Caption = "Previous Guests"
        Me.ckViewPreviousGuests.Size = New System.Drawing.Size(119, 19)
        Me.ckViewPreviousGuests.TabIndex = 17
        '
        'ckViewGuestsArrivingWithinWeek
        '
        Me.ckViewGuestsArrivingWithinWeek.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "BookingsListViewArrivingWithinWeek", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckViewGuestsArrivingWithinWeek.EditValue = True
        Me.ckViewGuestsArrivingWithinWeek.Location = New System.Drawing.Point(15, 88)
        Me.ckViewGuestsArrivingWithinWeek.MenuManager = Me.BarManager1
        Me.ckViewGuestsArrivingWithinWeek.Name = "ckViewGuestsArrivingWithinWeek"
        Me.ckViewGuestsArrivingWithinWeek.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ckViewGuestsArrivingWithinWeek.Properties.Appearance.Options.UseForeColor = True
        Me.ckViewGuestsArrivingWithinWeek.Properties.Caption = "Arriving with a Week"
        Me.ckViewGuestsArrivingWithinWeek.Size = New System.Drawing.Size(132, 19)
        Me.ckViewGuestsArrivingWithinWeek.TabIndex = 20
        '
        'ckViewCurrentGuests
        '
        Me.ckViewCurrentGuests.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "BookingsListViewCurrentGuests", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckViewCurrentGuests.EditValue = True
        Me.ckViewCurrentGuests.Location = New System.Drawing.Point(15, 48)
        Me.ckViewCurrentGuests.MenuManager = Me.BarManager1
        Me.ckViewCurrentGuests.Name = "ckViewCurrentGuests"
        Me.ckViewCurrentGuests.Properties.Appearance.ForeColor = System.Drawing.Color.Green
        Me.ckViewCurrentGuests.Properties.Appearance.Options.UseForeColor = True
        Me.ckViewCurrentGuests.Properties.Caption = "Current Guests"
        Me.ckViewCurrentGuests.Size = New System.Drawing.Size(121, 19)
        Me.ckViewCurrentGuests.TabIndex = 18
        '
        'ckViewGuestsArrivingToday
        '
        Me.ckViewGuestsArrivingToday.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "BookingsListViewArrivingToday", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckViewGuestsArrivingToday.EditValue = True
        Me.ckViewGuestsArrivingToday.Location = New System.Drawing.Point(15, 69)
        Me.ckViewGuestsArrivingToday.MenuManager = Me.BarManager1
        Me.ckViewGuestsArrivingToday.Name = "ckViewGuestsArrivingToday"
        Me.ckViewGuestsArrivingToday.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ckViewGuestsArrivingToday.Properties.Appearance.Options.UseForeColor = True
        Me.ckViewGuestsArrivingToday.Properties.Caption = "Arriving Today"
        Me.ckViewGuestsArrivingToday.Size = New System.Drawing.Size(121, 19)
        Me.ckViewGuestsArrivingToday.TabIndex = 19
        '
        'btnPrint
        '
        Me.btnPrint.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrint.Location = New System.Drawing.Point(756, 82)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(88, 25)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = "Print"
        '
        'popupMoveBooking
        '
        Me.popupMoveBooking.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnViewRatesAndExtras), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuBookingActionHistory), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuViewInBookingsManager), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuMoveBooking), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuCancelMoveBookingPopup, True)})
        Me.popupMoveBooking.Manager = Me.BarManager1
        Me.popupMoveBooking.Name = "popupMoveBooking"
        '
        'GridSplitContainer1
        '
        Me.GridSplitContainer1.Grid = Me.GridBookings
        Me.GridSplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.GridSplitContainer1.Name = "GridSplitContainer1"
        Me.GridSplitContainer1.Panel1.Controls.Add(Me.GridBookings)
        Me.GridSplitContainer1.Size = New System.Drawing.Size(801, 459)
        Me.GridSplitContainer1.TabIndex = 11
        '
        'dlgSave
        '
        Me.dlgSave.DefaultExt = "xml"
        Me.dlgSave.SupportMultiDottedExtensions = True
        Me.dlgSave.Title = "Save Filters"
        '
        'dlgLoad
        '
        Me.dlgLoad.DefaultExt = "xml"
        Me.dlgLoad.SupportMultiDottedExtensions = True
        Me.dlgLoad.Title = "Load Filters"
        '
        'FilterTimer
        '
        Me.FilterTimer.Interval = 1000
        '
        'btnResetFilter
        '
        Me.btnResetFilter.Image = CType(resources.GetObject("btnResetFilter.Image"), System.Drawing.Image)
        Me.btnResetFilter.Location = New System.Drawing.Point(259, 70)
        Me.btnResetFilter.Name = "btnResetFilter"
        Me.btnResetFilter.Size = New System.Drawing.Size(69, 25)
        Me.btnResetFilter.TabIndex = 18
        Me.btnResetFilter.Text = "Reset"
        Me.btnResetFilter.ToolTip = "Reset to the default filters"
        '
        'panelBookingsList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.popupSetTaxReportDate)
        Me.Controls.Add(Me.popupSearch)
        Me.Controls.Add(Me.GridSplitContainer1)
        Me.Controls.Add(Me.pnlBottomBar)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "panelBookingsList"
        Me.Size = New System.Drawing.Size(1098, 874)
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditBoolean, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditTF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSBookingCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBottomBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottomBar.ResumeLayout(False)
        CType(Me.popupSetTaxReportDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupSetTaxReportDate.ResumeLayout(False)
        Me.popupSetTaxReportDate.PerformLayout()
        CType(Me.radTaxReportDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.imgFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckIncludeCancelled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckIncludeFinancials.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radSearchOnDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.popupSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popupSearch.ResumeLayout(False)
        Me.popupSearch.PerformLayout()
        CType(Me.txtSearchString.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.ckShowAgentBookings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowNativeBookings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowOutboundBookings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowComments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckViewFutureGuests.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckViewPreviousGuests.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckViewGuestsArrivingWithinWeek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckViewCurrentGuests.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckViewGuestsArrivingToday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popupMoveBooking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
