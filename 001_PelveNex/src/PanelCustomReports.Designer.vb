Partial Class PanelCustomReports
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim btnCustomReportSuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem49 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim btnRefreshLocalDataSuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem50 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim btnViewReportSuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem51 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim btnDeleteReportSuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem52 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim btnRenameReportSuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem53 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim btnCopyReportSuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem54 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim btnNewReportSuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim btnOpenFolderSuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem55 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.btnCustomReport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefreshLocalData = New DevExpress.XtraEditors.SimpleButton()
        Me.lblLastUpdate = New DevExpress.XtraEditors.LabelControl()
        Me.lstReports = New DevExpress.XtraEditors.ListBoxControl()
        Me.FF = New System.Windows.Forms.SaveFileDialog()
        Me.btnViewReport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteReport = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnRenameReport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCopyReport = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnNewReport = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnOpenFolder = New DevExpress.XtraEditors.SimpleButton()
        Me.tabReports = New DevExpress.XtraTab.XtraTabControl()
        Me.tbStandardReports = New DevExpress.XtraTab.XtraTabPage()
        Me.RepRalletraAgentOweRalletra1 = New PelveNex.repRalletraAgentOweRalletra()
        Me.RepRalletraNetRateReport1 = New PelveNex.repRalletraNetRateReport()
        Me.CommissionReport1 = New PelveNex.CommissionReport()
        Me.CleaningReport21 = New PelveNex.CleaningReport2()
        Me.ArrivalReport21 = New PelveNex.ArrivalReport2()
        Me.DeparturesAndCleaningReport1 = New PelveNex.DeparturesAndCleaning()
        Me.Report_Occupancy1 = New PelveNex.Report_Occupancy()
        Me.Report_AgentBookingSummary1 = New PelveNex.Report_AgentBookingSummary()
        Me.ReportPropertyRates1 = New PelveNex.ReportPropertyRates()
        Me.ReportFullPaymentDetails1 = New PelveNex.ReportFullPaymentDetails()
        Me.MonthlyOwnerAccountBalances1 = New PelveNex.MonthlyOwnerAccountBalances()
        Me.DeparturesAndCleans1 = New PelveNex.DeparturesAndCleans()
        Me.SpecificCartExtraReport1 = New PelveNex.SpecificCartExtraReport()
        Me.ReportControl_BookingDetail1 = New PelveNex.ReportControl_BookingDetail()
        Me.ReportControl_OccupiedProperties1 = New PelveNex.ReportControl_OccupiedProperties()
        Me.ReportControl_PoolHeatReport1 = New PelveNex.ReportControl_PoolHeatReport()
        Me.ReportControl_BookingsAndPayments1 = New PelveNex.ReportControl_BookingsAndPayments()
        Me.ReportControl_BookedServices1 = New PelveNex.ReportControl_BookedServices()
        Me.OwnerAccountGlobal1 = New PelveNex.OwnerAccountGlobal()
        Me.ReportControl_ArrivalsProperty1 = New PelveNex.ReportControl_ArrivalsProperty()
        Me.ReportControl_OwnerAccountBalances1 = New PelveNex.ReportControl_OwnerAccountBalances()
        Me.ReportControl_HotelLicenses1 = New PelveNex.ReportControl_HotelLicenses()
        Me.ReportControl_OwnerAccountPayments1 = New PelveNex.ReportControl_OwnerAccountPayments()
        Me.ReportControl_EmptyProperties1 = New PelveNex.ReportControl_EmptyProperties()
        Me.ReportControl_RefundDeposits1 = New PelveNex.ReportControl_RefundDeposits()
        Me.ReportControl_PaymentsDue1 = New PelveNex.ReportControl_PaymentsDue()
        Me.ReportControl_Departures1 = New PelveNex.ReportControl_Departures()
        Me.ReportControl_BookingReportByAgent1 = New PelveNex.ReportControl_BookingReportByAgent()
        Me.ReportControl_BookingReport11 = New PelveNex.ReportControl_BookingReport1()
        Me.ReportControl_ExpectedArrivals1 = New PelveNex.ReportControl_ExpectedArrivals()
        Me.tbCustomReports = New DevExpress.XtraTab.XtraTabPage()
        Me.tbOccupancyReports = New DevExpress.XtraTab.XtraTabPage()
        Me.PG1 = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.BSOccupancyReport = New System.Windows.Forms.BindingSource(Me.components)
        Me.Nights = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField6 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField2 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colBaseRentalRate = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField7 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField4 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colYearPercent = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.colMonthPercent = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField9 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSelectOccupancyReport = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtSaveOR = New DevExpress.XtraEditors.TextEdit()
        Me.btnSaveOccupancyReport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnShowOccupancyReportFieldSelector = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.dteORDateTo = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.dteORDateFrom = New DevExpress.XtraEditors.DateEdit()
        Me.btnShowOccupancyGraph = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintPivot = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOccupancyReport = New DevExpress.XtraEditors.SimpleButton()
        Me.tbOtherExports = New DevExpress.XtraTab.XtraTabPage()
        Me.GridOtherExports = New DevExpress.XtraGrid.GridControl()
        Me.BSOtherExports = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridViewOtherExports = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.ckIncludeOwnerBookings = New DevExpress.XtraEditors.CheckEdit()
        Me.ckFilterByCategory = New DevExpress.XtraEditors.CheckEdit()
        Me.gleBookingCategory = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridViewBookingCategory = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ckiContactFormat = New DevExpress.XtraEditors.CheckEdit()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.ckFilterByPropertyType = New DevExpress.XtraEditors.CheckEdit()
        Me.gridQuoteAdditons = New DevExpress.XtraGrid.GridControl()
        Me.GridViewQuoteAdditions = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ckFilterByCartItem = New DevExpress.XtraEditors.CheckEdit()
        Me.ckFilterByLocation = New DevExpress.XtraEditors.CheckEdit()
        Me.glePropertyType = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LocationSelector1 = New PelveNex.LocationSelector()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.dteGuestExportArrivalFrom = New DevExpress.XtraEditors.DateEdit()
        Me.ckExportGuestContactDetailsIncludeCancelledBookings = New DevExpress.XtraEditors.CheckEdit()
        Me.dteGuestExportArrivalTo = New DevExpress.XtraEditors.DateEdit()
        Me.btnExportGuestContactInformation = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.SaveCSVFile = New System.Windows.Forms.SaveFileDialog()
        Me.SaveXLSFile = New System.Windows.Forms.SaveFileDialog()
        CType(Me.lstReports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.tabReports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabReports.SuspendLayout()
        Me.tbStandardReports.SuspendLayout()
        Me.tbCustomReports.SuspendLayout()
        Me.tbOccupancyReports.SuspendLayout()
        CType(Me.PG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSOccupancyReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.cmbSelectOccupancyReport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSaveOR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteORDateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteORDateTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteORDateFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteORDateFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbOtherExports.SuspendLayout()
        CType(Me.GridOtherExports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSOtherExports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOtherExports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.ckIncludeOwnerBookings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFilterByCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleBookingCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBookingCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckiContactFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFilterByPropertyType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridQuoteAdditons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewQuoteAdditions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFilterByCartItem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFilterByLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.glePropertyType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteGuestExportArrivalFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteGuestExportArrivalFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckExportGuestContactDetailsIncludeCancelledBookings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteGuestExportArrivalTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteGuestExportArrivalTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCustomReport
        '
        Me.btnCustomReport.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCustomReport.Image = My.Resources.Resources.navGeneralWebSettings16
        Me.btnCustomReport.Location = New System.Drawing.Point(83, 0)
        Me.btnCustomReport.Name = "btnCustomReport"
        Me.btnCustomReport.Size = New System.Drawing.Size(115, 32)
        ToolTipTitleItem49.Text = "Customize Report"
        ToolTipItem36.LeftIndent = 6
        ToolTipItem36.Text = "Click this to modify the report selected above."
        btnCustomReportSuperToolTip1.Items.Add(ToolTipTitleItem49)
        btnCustomReportSuperToolTip1.Items.Add(ToolTipItem36)
        Me.btnCustomReport.SuperTip = btnCustomReportSuperToolTip1
        Me.btnCustomReport.TabIndex = 0
        Me.btnCustomReport.Text = "Customize Report"
        '
        'btnRefreshLocalData
        '
        Me.btnRefreshLocalData.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefreshLocalData.Image = My.Resources.Resources.navRefresh16
        Me.btnRefreshLocalData.Location = New System.Drawing.Point(142, 0)
        Me.btnRefreshLocalData.Name = "btnRefreshLocalData"
        Me.btnRefreshLocalData.Size = New System.Drawing.Size(147, 32)
        ToolTipTitleItem50.Text = "Copy data from Server"
        ToolTipItem37.LeftIndent = 6
        btnRefreshLocalDataSuperToolTip1.Items.Add(ToolTipTitleItem50)
        btnRefreshLocalDataSuperToolTip1.Items.Add(ToolTipItem37)
        Me.btnRefreshLocalData.SuperTip = btnRefreshLocalDataSuperToolTip1
        Me.btnRefreshLocalData.TabIndex = 1
        Me.btnRefreshLocalData.Text = "Copy data from Server"
        '
        'lblLastUpdate
        '
        Me.lblLastUpdate.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblLastUpdate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblLastUpdate.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblLastUpdate.Location = New System.Drawing.Point(0, 0)
        Me.lblLastUpdate.Name = "lblLastUpdate"
        Me.lblLastUpdate.Padding = New System.Windows.Forms.Padding(10, 10, 20, 0)
        Me.lblLastUpdate.Size = New System.Drawing.Size(142, 23)
        Me.lblLastUpdate.TabIndex = 2
        Me.lblLastUpdate.Text = "Local data last updated"
        '
        'lstReports
        '
        Me.lstReports.Appearance.BackColor = System.Drawing.Color.AliceBlue
        Me.lstReports.Appearance.BackColor2 = System.Drawing.Color.LightBlue
        Me.lstReports.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lstReports.Appearance.Options.UseBackColor = True
        Me.lstReports.ColumnWidth = 300
        Me.lstReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstReports.HotTrackSelectMode = DevExpress.XtraEditors.HotTrackSelectMode.SelectItemOnClick
        Me.lstReports.Location = New System.Drawing.Point(0, 32)
        Me.lstReports.MultiColumn = True
        Me.lstReports.Name = "lstReports"
        Me.lstReports.Size = New System.Drawing.Size(1287, 650)
        Me.lstReports.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.lstReports.TabIndex = 3
        '
        'FF
        '
        Me.FF.DefaultExt = "repx"
        Me.FF.Filter = "Report Files|*.repx"
        '
        'btnViewReport
        '
        Me.btnViewReport.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnViewReport.Image = My.Resources.Resources.navCurrency1Template16
        Me.btnViewReport.Location = New System.Drawing.Point(198, 0)
        Me.btnViewReport.Name = "btnViewReport"
        Me.btnViewReport.Size = New System.Drawing.Size(98, 32)
        ToolTipTitleItem51.Text = "View Report"
        ToolTipItem38.LeftIndent = 6
        ToolTipItem38.Text = "Click to view and print the report selected above. You can also double-click a re" & _
    "port in the list above to view."
        btnViewReportSuperToolTip1.Items.Add(ToolTipTitleItem51)
        btnViewReportSuperToolTip1.Items.Add(ToolTipItem38)
        Me.btnViewReport.SuperTip = btnViewReportSuperToolTip1
        Me.btnViewReport.TabIndex = 5
        Me.btnViewReport.Text = "View Report"
        '
        'btnDeleteReport
        '
        Me.btnDeleteReport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDeleteReport.Image = My.Resources.Resources.navDeleteInventoryItem20
        Me.btnDeleteReport.Location = New System.Drawing.Point(1181, 0)
        Me.btnDeleteReport.Name = "btnDeleteReport"
        Me.btnDeleteReport.Size = New System.Drawing.Size(106, 32)
        ToolTipTitleItem52.Text = "Delete Report"
        ToolTipItem39.LeftIndent = 6
        ToolTipItem39.Text = "Click to delete the report selected above."
        btnDeleteReportSuperToolTip2.Items.Add(ToolTipTitleItem52)
        btnDeleteReportSuperToolTip2.Items.Add(ToolTipItem39)
        Me.btnDeleteReport.SuperTip = btnDeleteReportSuperToolTip2
        Me.btnDeleteReport.TabIndex = 6
        Me.btnDeleteReport.Text = "Delete Report"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnRenameReport)
        Me.PanelControl1.Controls.Add(Me.btnCopyReport)
        Me.PanelControl1.Controls.Add(Me.PanelControl4)
        Me.PanelControl1.Controls.Add(Me.btnDeleteReport)
        Me.PanelControl1.Controls.Add(Me.btnViewReport)
        Me.PanelControl1.Controls.Add(Me.btnCustomReport)
        Me.PanelControl1.Controls.Add(Me.btnNewReport)
        Me.PanelControl1.Controls.Add(Me.PanelControl5)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 682)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1287, 32)
        Me.PanelControl1.TabIndex = 7
        '
        'btnRenameReport
        '
        Me.btnRenameReport.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRenameReport.Image = My.Resources.Resources.navRename16
        Me.btnRenameReport.Location = New System.Drawing.Point(395, 0)
        Me.btnRenameReport.Name = "btnRenameReport"
        Me.btnRenameReport.Size = New System.Drawing.Size(74, 32)
        ToolTipTitleItem53.Text = "Rename Report"
        ToolTipItem40.LeftIndent = 6
        ToolTipItem40.Text = "Rename the selected report"
        btnRenameReportSuperToolTip3.Items.Add(ToolTipTitleItem53)
        btnRenameReportSuperToolTip3.Items.Add(ToolTipItem40)
        Me.btnRenameReport.SuperTip = btnRenameReportSuperToolTip3
        Me.btnRenameReport.TabIndex = 10
        Me.btnRenameReport.Text = "Rename"
        '
        'btnCopyReport
        '
        Me.btnCopyReport.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCopyReport.Image = My.Resources.Resources.navCopy16
        Me.btnCopyReport.Location = New System.Drawing.Point(322, 0)
        Me.btnCopyReport.Name = "btnCopyReport"
        Me.btnCopyReport.Size = New System.Drawing.Size(73, 32)
        ToolTipTitleItem54.Text = "Copy Report"
        ToolTipItem41.LeftIndent = 6
        ToolTipItem41.Text = "Copy the selected report to a new report"
        btnCopyReportSuperToolTip2.Items.Add(ToolTipTitleItem54)
        btnCopyReportSuperToolTip2.Items.Add(ToolTipItem41)
        Me.btnCopyReport.SuperTip = btnCopyReportSuperToolTip2
        Me.btnCopyReport.TabIndex = 9
        Me.btnCopyReport.Text = "Copy"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl4.Location = New System.Drawing.Point(296, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(26, 32)
        Me.PanelControl4.TabIndex = 11
        '
        'btnNewReport
        '
        Me.btnNewReport.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnNewReport.Image = My.Resources.Resources.navReportWriter16
        Me.btnNewReport.Location = New System.Drawing.Point(10, 0)
        Me.btnNewReport.Name = "btnNewReport"
        Me.btnNewReport.Size = New System.Drawing.Size(73, 32)
        ToolTipTitleItem11.Text = "New Report"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Create a new, blank report"
        btnNewReportSuperToolTip1.Items.Add(ToolTipTitleItem11)
        btnNewReportSuperToolTip1.Items.Add(ToolTipItem10)
        Me.btnNewReport.SuperTip = btnNewReportSuperToolTip1
        Me.btnNewReport.TabIndex = 8
        Me.btnNewReport.Text = "Add"
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(10, 32)
        Me.PanelControl5.TabIndex = 12
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnOpenFolder)
        Me.PanelControl2.Controls.Add(Me.btnRefreshLocalData)
        Me.PanelControl2.Controls.Add(Me.lblLastUpdate)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1287, 32)
        Me.PanelControl2.TabIndex = 8
        '
        'btnOpenFolder
        '
        Me.btnOpenFolder.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnOpenFolder.Image = My.Resources.Resources.navImageLibrary16
        Me.btnOpenFolder.Location = New System.Drawing.Point(1187, 0)
        Me.btnOpenFolder.Name = "btnOpenFolder"
        Me.btnOpenFolder.Size = New System.Drawing.Size(100, 32)
        ToolTipTitleItem55.Text = "Open Folder"
        ToolTipItem42.LeftIndent = 6
        ToolTipItem42.Text = "This opens the folder on your PC that contains your custom reports. This is usefu" & _
    "l if you want to copy reports to other PCs, or to rename, add or delete reports." & _
    ""
        btnOpenFolderSuperToolTip2.Items.Add(ToolTipTitleItem55)
        btnOpenFolderSuperToolTip2.Items.Add(ToolTipItem42)
        Me.btnOpenFolder.SuperTip = btnOpenFolderSuperToolTip2
        Me.btnOpenFolder.TabIndex = 8
        Me.btnOpenFolder.Text = "Open Folder"
        '
        'tabReports
        '
        Me.tabReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabReports.Location = New System.Drawing.Point(0, 0)
        Me.tabReports.Name = "tabReports"
        Me.tabReports.SelectedTabPage = Me.tbStandardReports
        Me.tabReports.Size = New System.Drawing.Size(1293, 745)
        Me.tabReports.TabIndex = 11
        Me.tabReports.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbStandardReports, Me.tbCustomReports, Me.tbOccupancyReports, Me.tbOtherExports})
        '
        'tbStandardReports
        '
        Me.tbStandardReports.AutoScroll = True
        Me.tbStandardReports.Controls.Add(Me.RepRalletraAgentOweRalletra1)
        Me.tbStandardReports.Controls.Add(Me.RepRalletraNetRateReport1)
        Me.tbStandardReports.Controls.Add(Me.CommissionReport1)
        Me.tbStandardReports.Controls.Add(Me.CleaningReport21)
        Me.tbStandardReports.Controls.Add(Me.ArrivalReport21)
        Me.tbStandardReports.Controls.Add(Me.DeparturesAndCleaningReport1)
        Me.tbStandardReports.Controls.Add(Me.Report_Occupancy1)
        Me.tbStandardReports.Controls.Add(Me.Report_AgentBookingSummary1)
        Me.tbStandardReports.Controls.Add(Me.ReportPropertyRates1)
        Me.tbStandardReports.Controls.Add(Me.ReportFullPaymentDetails1)
        Me.tbStandardReports.Controls.Add(Me.MonthlyOwnerAccountBalances1)
        Me.tbStandardReports.Controls.Add(Me.DeparturesAndCleans1)
        Me.tbStandardReports.Controls.Add(Me.SpecificCartExtraReport1)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_BookingDetail1)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_OccupiedProperties1)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_PoolHeatReport1)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_BookingsAndPayments1)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_BookedServices1)
        Me.tbStandardReports.Controls.Add(Me.OwnerAccountGlobal1)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_ArrivalsProperty1)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_OwnerAccountBalances1)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_HotelLicenses1)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_OwnerAccountPayments1)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_EmptyProperties1)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_RefundDeposits1)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_PaymentsDue1)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_Departures1)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_BookingReportByAgent1)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_BookingReport11)
        Me.tbStandardReports.Controls.Add(Me.ReportControl_ExpectedArrivals1)
        Me.tbStandardReports.Image = My.Resources.Resources.Reports_Standard16
        Me.tbStandardReports.Name = "tbStandardReports"
        Me.tbStandardReports.Size = New System.Drawing.Size(1287, 714)
        Me.tbStandardReports.Text = "Standard Reports"
        '
        'RepRalletraAgentOweRalletra1
        '
        Me.RepRalletraAgentOweRalletra1.Appearance.BackColor = System.Drawing.Color.White
        Me.RepRalletraAgentOweRalletra1.Appearance.BackColor2 = System.Drawing.Color.LightBlue
        Me.RepRalletraAgentOweRalletra1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.RepRalletraAgentOweRalletra1.Appearance.Options.UseBackColor = True
        Me.RepRalletraAgentOweRalletra1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RepRalletraAgentOweRalletra1.Location = New System.Drawing.Point(0, 927)
        Me.RepRalletraAgentOweRalletra1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.RepRalletraAgentOweRalletra1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.RepRalletraAgentOweRalletra1.Name = "RepRalletraAgentOweRalletra1"
        Me.RepRalletraAgentOweRalletra1.ReportTitle = "Ralletra - Agent payments due"
        Me.RepRalletraAgentOweRalletra1.Size = New System.Drawing.Size(1270, 28)
        Me.RepRalletraAgentOweRalletra1.TabIndex = 29
        '
        'RepRalletraNetRateReport1
        '
        Me.RepRalletraNetRateReport1.Appearance.BackColor = System.Drawing.Color.White
        Me.RepRalletraNetRateReport1.Appearance.BackColor2 = System.Drawing.Color.LightBlue
        Me.RepRalletraNetRateReport1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.RepRalletraNetRateReport1.Appearance.Options.UseBackColor = True
        Me.RepRalletraNetRateReport1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RepRalletraNetRateReport1.Location = New System.Drawing.Point(0, 899)
        Me.RepRalletraNetRateReport1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.RepRalletraNetRateReport1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.RepRalletraNetRateReport1.Name = "RepRalletraNetRateReport1"
        Me.RepRalletraNetRateReport1.ReportTitle = "Ralletra Net Rates"
        Me.RepRalletraNetRateReport1.Size = New System.Drawing.Size(1270, 28)
        Me.RepRalletraNetRateReport1.TabIndex = 28
        Me.RepRalletraNetRateReport1.Visible = False
        '
        'CommissionReport1
        '
        Me.CommissionReport1.Appearance.BackColor = System.Drawing.Color.White
        Me.CommissionReport1.Appearance.BackColor2 = System.Drawing.Color.LightBlue
        Me.CommissionReport1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.CommissionReport1.Appearance.Options.UseBackColor = True
        Me.CommissionReport1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommissionReport1.Location = New System.Drawing.Point(0, 809)
        Me.CommissionReport1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.CommissionReport1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CommissionReport1.Name = "CommissionReport1"
        Me.CommissionReport1.ReportTitle = "Commissions Report"
        Me.CommissionReport1.Size = New System.Drawing.Size(1270, 90)
        Me.CommissionReport1.TabIndex = 12
        '
        'CleaningReport21
        '
        Me.CleaningReport21.Appearance.BackColor = System.Drawing.Color.White
        Me.CleaningReport21.Appearance.BackColor2 = System.Drawing.Color.LightBlue
        Me.CleaningReport21.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.CleaningReport21.Appearance.Options.UseBackColor = True
        Me.CleaningReport21.Dock = System.Windows.Forms.DockStyle.Top
        Me.CleaningReport21.Location = New System.Drawing.Point(0, 781)
        Me.CleaningReport21.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.CleaningReport21.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CleaningReport21.Name = "CleaningReport21"
        Me.CleaningReport21.ReportTitle = "Cleaning Report 2"
        Me.CleaningReport21.Size = New System.Drawing.Size(1270, 28)
        Me.CleaningReport21.TabIndex = 27
        '
        'ArrivalReport21
        '
        Me.ArrivalReport21.Appearance.BackColor = System.Drawing.Color.White
        Me.ArrivalReport21.Appearance.BackColor2 = System.Drawing.Color.LightBlue
        Me.ArrivalReport21.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.ArrivalReport21.Appearance.Options.UseBackColor = True
        Me.ArrivalReport21.Dock = System.Windows.Forms.DockStyle.Top
        Me.ArrivalReport21.Location = New System.Drawing.Point(0, 753)
        Me.ArrivalReport21.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.ArrivalReport21.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ArrivalReport21.Name = "ArrivalReport21"
        Me.ArrivalReport21.ReportTitle = "Arrival Report 2"
        Me.ArrivalReport21.Size = New System.Drawing.Size(1270, 28)
        Me.ArrivalReport21.TabIndex = 12
        '
        'DeparturesAndCleaningReport1
        '
        Me.DeparturesAndCleaningReport1.Appearance.BackColor = System.Drawing.Color.White
        Me.DeparturesAndCleaningReport1.Appearance.BackColor2 = System.Drawing.Color.LightBlue
        Me.DeparturesAndCleaningReport1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.DeparturesAndCleaningReport1.Appearance.Options.UseBackColor = True
        Me.DeparturesAndCleaningReport1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DeparturesAndCleaningReport1.Location = New System.Drawing.Point(0, 725)
        Me.DeparturesAndCleaningReport1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.DeparturesAndCleaningReport1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.DeparturesAndCleaningReport1.Name = "DeparturesAndCleaningReport1"
        Me.DeparturesAndCleaningReport1.ReportTitle = "Departures / Cleaning Report"
        Me.DeparturesAndCleaningReport1.Size = New System.Drawing.Size(1270, 28)
        Me.DeparturesAndCleaningReport1.TabIndex = 12
        '
        'Report_Occupancy1
        '
        Me.Report_Occupancy1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Report_Occupancy1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Report_Occupancy1.Location = New System.Drawing.Point(0, 697)
        Me.Report_Occupancy1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Report_Occupancy1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Report_Occupancy1.Name = "Report_Occupancy1"
        Me.Report_Occupancy1.ReportTitle = "Occupancy Report"
        Me.Report_Occupancy1.Size = New System.Drawing.Size(1270, 28)
        Me.Report_Occupancy1.TabIndex = 26
        '
        'Report_AgentBookingSummary1
        '
        Me.Report_AgentBookingSummary1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Report_AgentBookingSummary1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Report_AgentBookingSummary1.Location = New System.Drawing.Point(0, 669)
        Me.Report_AgentBookingSummary1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Report_AgentBookingSummary1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Report_AgentBookingSummary1.Name = "Report_AgentBookingSummary1"
        Me.Report_AgentBookingSummary1.ReportTitle = "Agent Booking Summary"
        Me.Report_AgentBookingSummary1.Size = New System.Drawing.Size(1270, 28)
        Me.Report_AgentBookingSummary1.TabIndex = 25
        '
        'ReportPropertyRates1
        '
        Me.ReportPropertyRates1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportPropertyRates1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportPropertyRates1.Location = New System.Drawing.Point(0, 641)
        Me.ReportPropertyRates1.Name = "ReportPropertyRates1"
        Me.ReportPropertyRates1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportPropertyRates1.TabIndex = 24
        '
        'ReportFullPaymentDetails1
        '
        Me.ReportFullPaymentDetails1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportFullPaymentDetails1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportFullPaymentDetails1.Location = New System.Drawing.Point(0, 613)
        Me.ReportFullPaymentDetails1.Name = "ReportFullPaymentDetails1"
        Me.ReportFullPaymentDetails1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportFullPaymentDetails1.TabIndex = 23
        '
        'MonthlyOwnerAccountBalances1
        '
        Me.MonthlyOwnerAccountBalances1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.MonthlyOwnerAccountBalances1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MonthlyOwnerAccountBalances1.Location = New System.Drawing.Point(0, 585)
        Me.MonthlyOwnerAccountBalances1.Name = "MonthlyOwnerAccountBalances1"
        Me.MonthlyOwnerAccountBalances1.Size = New System.Drawing.Size(1270, 28)
        Me.MonthlyOwnerAccountBalances1.TabIndex = 22
        '
        'DeparturesAndCleans1
        '
        Me.DeparturesAndCleans1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.DeparturesAndCleans1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DeparturesAndCleans1.Location = New System.Drawing.Point(0, 557)
        Me.DeparturesAndCleans1.Name = "DeparturesAndCleans1"
        Me.DeparturesAndCleans1.Size = New System.Drawing.Size(1270, 28)
        Me.DeparturesAndCleans1.TabIndex = 21
        '
        'SpecificCartExtraReport1
        '
        Me.SpecificCartExtraReport1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SpecificCartExtraReport1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SpecificCartExtraReport1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SpecificCartExtraReport1.Location = New System.Drawing.Point(0, 529)
        Me.SpecificCartExtraReport1.Name = "SpecificCartExtraReport1"
        Me.SpecificCartExtraReport1.Size = New System.Drawing.Size(1270, 28)
        Me.SpecificCartExtraReport1.TabIndex = 20
        '
        'ReportControl_BookingDetail1
        '
        Me.ReportControl_BookingDetail1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_BookingDetail1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_BookingDetail1.Location = New System.Drawing.Point(0, 501)
        Me.ReportControl_BookingDetail1.Name = "ReportControl_BookingDetail1"
        Me.ReportControl_BookingDetail1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportControl_BookingDetail1.TabIndex = 19
        '
        'ReportControl_OccupiedProperties1
        '
        Me.ReportControl_OccupiedProperties1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_OccupiedProperties1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_OccupiedProperties1.Location = New System.Drawing.Point(0, 473)
        Me.ReportControl_OccupiedProperties1.Name = "ReportControl_OccupiedProperties1"
        Me.ReportControl_OccupiedProperties1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportControl_OccupiedProperties1.TabIndex = 18
        '
        'ReportControl_PoolHeatReport1
        '
        Me.ReportControl_PoolHeatReport1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_PoolHeatReport1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_PoolHeatReport1.Location = New System.Drawing.Point(0, 445)
        Me.ReportControl_PoolHeatReport1.Name = "ReportControl_PoolHeatReport1"
        Me.ReportControl_PoolHeatReport1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportControl_PoolHeatReport1.TabIndex = 16
        '
        'ReportControl_BookingsAndPayments1
        '
        Me.ReportControl_BookingsAndPayments1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_BookingsAndPayments1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_BookingsAndPayments1.Location = New System.Drawing.Point(0, 417)
        Me.ReportControl_BookingsAndPayments1.Name = "ReportControl_BookingsAndPayments1"
        Me.ReportControl_BookingsAndPayments1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportControl_BookingsAndPayments1.TabIndex = 15
        '
        'ReportControl_BookedServices1
        '
        Me.ReportControl_BookedServices1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_BookedServices1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_BookedServices1.Location = New System.Drawing.Point(0, 389)
        Me.ReportControl_BookedServices1.Name = "ReportControl_BookedServices1"
        Me.ReportControl_BookedServices1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportControl_BookedServices1.TabIndex = 14
        '
        'OwnerAccountGlobal1
        '
        Me.OwnerAccountGlobal1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.OwnerAccountGlobal1.Dock = System.Windows.Forms.DockStyle.Top
        Me.OwnerAccountGlobal1.Location = New System.Drawing.Point(0, 333)
        Me.OwnerAccountGlobal1.Name = "OwnerAccountGlobal1"
        Me.OwnerAccountGlobal1.Size = New System.Drawing.Size(1270, 56)
        Me.OwnerAccountGlobal1.TabIndex = 13
        '
        'ReportControl_ArrivalsProperty1
        '
        Me.ReportControl_ArrivalsProperty1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_ArrivalsProperty1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_ArrivalsProperty1.Location = New System.Drawing.Point(0, 305)
        Me.ReportControl_ArrivalsProperty1.Name = "ReportControl_ArrivalsProperty1"
        Me.ReportControl_ArrivalsProperty1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportControl_ArrivalsProperty1.TabIndex = 12
        '
        'ReportControl_OwnerAccountBalances1
        '
        Me.ReportControl_OwnerAccountBalances1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_OwnerAccountBalances1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_OwnerAccountBalances1.Location = New System.Drawing.Point(0, 277)
        Me.ReportControl_OwnerAccountBalances1.Name = "ReportControl_OwnerAccountBalances1"
        Me.ReportControl_OwnerAccountBalances1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportControl_OwnerAccountBalances1.TabIndex = 11
        '
        'ReportControl_HotelLicenses1
        '
        Me.ReportControl_HotelLicenses1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_HotelLicenses1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_HotelLicenses1.Location = New System.Drawing.Point(0, 249)
        Me.ReportControl_HotelLicenses1.Name = "ReportControl_HotelLicenses1"
        Me.ReportControl_HotelLicenses1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportControl_HotelLicenses1.TabIndex = 10
        '
        'ReportControl_OwnerAccountPayments1
        '
        Me.ReportControl_OwnerAccountPayments1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_OwnerAccountPayments1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_OwnerAccountPayments1.Location = New System.Drawing.Point(0, 196)
        Me.ReportControl_OwnerAccountPayments1.MaximumSize = New System.Drawing.Size(5000, 53)
        Me.ReportControl_OwnerAccountPayments1.MinimumSize = New System.Drawing.Size(0, 53)
        Me.ReportControl_OwnerAccountPayments1.Name = "ReportControl_OwnerAccountPayments1"
        Me.ReportControl_OwnerAccountPayments1.Size = New System.Drawing.Size(1270, 53)
        Me.ReportControl_OwnerAccountPayments1.TabIndex = 9
        '
        'ReportControl_EmptyProperties1
        '
        Me.ReportControl_EmptyProperties1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_EmptyProperties1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_EmptyProperties1.Location = New System.Drawing.Point(0, 168)
        Me.ReportControl_EmptyProperties1.Name = "ReportControl_EmptyProperties1"
        Me.ReportControl_EmptyProperties1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportControl_EmptyProperties1.TabIndex = 8
        '
        'ReportControl_RefundDeposits1
        '
        Me.ReportControl_RefundDeposits1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_RefundDeposits1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_RefundDeposits1.Location = New System.Drawing.Point(0, 140)
        Me.ReportControl_RefundDeposits1.Name = "ReportControl_RefundDeposits1"
        Me.ReportControl_RefundDeposits1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportControl_RefundDeposits1.TabIndex = 7
        '
        'ReportControl_PaymentsDue1
        '
        Me.ReportControl_PaymentsDue1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_PaymentsDue1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_PaymentsDue1.Location = New System.Drawing.Point(0, 112)
        Me.ReportControl_PaymentsDue1.Name = "ReportControl_PaymentsDue1"
        Me.ReportControl_PaymentsDue1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportControl_PaymentsDue1.TabIndex = 6
        '
        'ReportControl_Departures1
        '
        Me.ReportControl_Departures1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_Departures1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_Departures1.Location = New System.Drawing.Point(0, 84)
        Me.ReportControl_Departures1.Name = "ReportControl_Departures1"
        Me.ReportControl_Departures1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportControl_Departures1.TabIndex = 5
        '
        'ReportControl_BookingReportByAgent1
        '
        Me.ReportControl_BookingReportByAgent1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.ReportControl_BookingReportByAgent1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_BookingReportByAgent1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_BookingReportByAgent1.Location = New System.Drawing.Point(0, 56)
        Me.ReportControl_BookingReportByAgent1.Name = "ReportControl_BookingReportByAgent1"
        Me.ReportControl_BookingReportByAgent1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportControl_BookingReportByAgent1.TabIndex = 17
        '
        'ReportControl_BookingReport11
        '
        Me.ReportControl_BookingReport11.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.ReportControl_BookingReport11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_BookingReport11.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_BookingReport11.Location = New System.Drawing.Point(0, 28)
        Me.ReportControl_BookingReport11.Name = "ReportControl_BookingReport11"
        Me.ReportControl_BookingReport11.Size = New System.Drawing.Size(1270, 28)
        Me.ReportControl_BookingReport11.TabIndex = 1
        '
        'ReportControl_ExpectedArrivals1
        '
        Me.ReportControl_ExpectedArrivals1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.ReportControl_ExpectedArrivals1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportControl_ExpectedArrivals1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReportControl_ExpectedArrivals1.Location = New System.Drawing.Point(0, 0)
        Me.ReportControl_ExpectedArrivals1.Name = "ReportControl_ExpectedArrivals1"
        Me.ReportControl_ExpectedArrivals1.Size = New System.Drawing.Size(1270, 28)
        Me.ReportControl_ExpectedArrivals1.TabIndex = 4
        '
        'tbCustomReports
        '
        Me.tbCustomReports.Controls.Add(Me.lstReports)
        Me.tbCustomReports.Controls.Add(Me.PanelControl2)
        Me.tbCustomReports.Controls.Add(Me.PanelControl1)
        Me.tbCustomReports.Image = My.Resources.Resources.Reports_Custom16
        Me.tbCustomReports.Name = "tbCustomReports"
        Me.tbCustomReports.Size = New System.Drawing.Size(1287, 714)
        Me.tbCustomReports.Text = "Custom Reporting"
        '
        'tbOccupancyReports
        '
        Me.tbOccupancyReports.Controls.Add(Me.PG1)
        Me.tbOccupancyReports.Controls.Add(Me.PanelControl8)
        Me.tbOccupancyReports.Image = My.Resources.Resources.navUserAccount16
        Me.tbOccupancyReports.Name = "tbOccupancyReports"
        Me.tbOccupancyReports.Size = New System.Drawing.Size(1287, 714)
        Me.tbOccupancyReports.Text = "Occupancy Reports"
        '
        'PG1
        '
        Me.PG1.DataSource = Me.BSOccupancyReport
        Me.PG1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PG1.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.Nights, Me.PivotGridField6, Me.PivotGridField1, Me.PivotGridField2, Me.colBaseRentalRate, Me.PivotGridField7, Me.PivotGridField4, Me.colYearPercent, Me.colMonthPercent, Me.PivotGridField9})
        Me.PG1.Location = New System.Drawing.Point(0, 71)
        Me.PG1.Name = "PG1"
        Me.PG1.OptionsLayout.AddNewGroups = True
        Me.PG1.OptionsLayout.Columns.StoreAllOptions = True
        Me.PG1.Size = New System.Drawing.Size(1287, 643)
        Me.PG1.TabIndex = 1
        '
        'BSOccupancyReport
        '
        '
        'Nights
        '
        Me.Nights.AllowedAreas = DevExpress.XtraPivotGrid.PivotGridAllowedAreas.DataArea
        Me.Nights.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.Nights.AreaIndex = 0
        Me.Nights.Caption = "Nights"
        Me.Nights.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Nights.Name = "Nights"
        Me.Nights.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Nights.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Nights.UnboundExpression = "1"
        Me.Nights.UnboundFieldName = "Nights"
        Me.Nights.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.Nights.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'PivotGridField6
        '
        Me.PivotGridField6.AllowedAreas = CType(((DevExpress.XtraPivotGrid.PivotGridAllowedAreas.RowArea Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.ColumnArea) _
            Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.FilterArea), DevExpress.XtraPivotGrid.PivotGridAllowedAreas)
        Me.PivotGridField6.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField6.AreaIndex = 0
        Me.PivotGridField6.FieldName = "Property"
        Me.PivotGridField6.Name = "PivotGridField6"
        '
        'PivotGridField1
        '
        Me.PivotGridField1.AllowedAreas = CType(((DevExpress.XtraPivotGrid.PivotGridAllowedAreas.RowArea Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.ColumnArea) _
            Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.FilterArea), DevExpress.XtraPivotGrid.PivotGridAllowedAreas)
        Me.PivotGridField1.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridField1.AreaIndex = 0
        Me.PivotGridField1.FieldName = "Community"
        Me.PivotGridField1.Name = "PivotGridField1"
        Me.PivotGridField1.Visible = False
        '
        'PivotGridField2
        '
        Me.PivotGridField2.AllowedAreas = CType(((DevExpress.XtraPivotGrid.PivotGridAllowedAreas.RowArea Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.ColumnArea) _
            Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.FilterArea), DevExpress.XtraPivotGrid.PivotGridAllowedAreas)
        Me.PivotGridField2.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridField2.AreaIndex = 0
        Me.PivotGridField2.FieldName = "Class"
        Me.PivotGridField2.Name = "PivotGridField2"
        Me.PivotGridField2.Visible = False
        '
        'colBaseRentalRate
        '
        Me.colBaseRentalRate.AllowedAreas = DevExpress.XtraPivotGrid.PivotGridAllowedAreas.DataArea
        Me.colBaseRentalRate.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colBaseRentalRate.AreaIndex = 0
        Me.colBaseRentalRate.Caption = "Base Rental Rate"
        Me.colBaseRentalRate.CellFormat.FormatString = "0.00"
        Me.colBaseRentalRate.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaseRentalRate.FieldName = "AvgRate"
        Me.colBaseRentalRate.Name = "colBaseRentalRate"
        Me.colBaseRentalRate.TotalCellFormat.FormatString = "0.00"
        Me.colBaseRentalRate.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaseRentalRate.TotalValueFormat.FormatString = "0.00"
        Me.colBaseRentalRate.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaseRentalRate.ValueFormat.FormatString = "0.00"
        Me.colBaseRentalRate.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaseRentalRate.Visible = False
        '
        'PivotGridField7
        '
        Me.PivotGridField7.AllowedAreas = CType(((DevExpress.XtraPivotGrid.PivotGridAllowedAreas.RowArea Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.ColumnArea) _
            Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.FilterArea), DevExpress.XtraPivotGrid.PivotGridAllowedAreas)
        Me.PivotGridField7.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridField7.AreaIndex = 1
        Me.PivotGridField7.FieldName = "Category"
        Me.PivotGridField7.Name = "PivotGridField7"
        Me.PivotGridField7.Visible = False
        '
        'PivotGridField4
        '
        Me.PivotGridField4.AllowedAreas = CType(((DevExpress.XtraPivotGrid.PivotGridAllowedAreas.RowArea Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.ColumnArea) _
            Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.FilterArea), DevExpress.XtraPivotGrid.PivotGridAllowedAreas)
        Me.PivotGridField4.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField4.Caption = "Owner / MC"
        Me.PivotGridField4.FieldName = "OwnerBooking"
        Me.PivotGridField4.Name = "PivotGridField4"
        Me.PivotGridField4.Visible = False
        '
        'colYearPercent
        '
        Me.colYearPercent.AllowedAreas = DevExpress.XtraPivotGrid.PivotGridAllowedAreas.DataArea
        Me.colYearPercent.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colYearPercent.Caption = "Year %"
        Me.colYearPercent.CellFormat.FormatString = "0.0"
        Me.colYearPercent.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colYearPercent.FieldName = "YearPercent"
        Me.colYearPercent.GrandTotalCellFormat.FormatString = "0.0"
        Me.colYearPercent.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colYearPercent.Name = "colYearPercent"
        Me.colYearPercent.TotalCellFormat.FormatString = "0.0"
        Me.colYearPercent.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colYearPercent.TotalValueFormat.FormatString = "0.0"
        Me.colYearPercent.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colYearPercent.Visible = False
        '
        'colMonthPercent
        '
        Me.colMonthPercent.AllowedAreas = DevExpress.XtraPivotGrid.PivotGridAllowedAreas.DataArea
        Me.colMonthPercent.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.colMonthPercent.AreaIndex = 1
        Me.colMonthPercent.Caption = "Month %"
        Me.colMonthPercent.CellFormat.FormatString = "0.0"
        Me.colMonthPercent.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMonthPercent.FieldName = "MonthPercent"
        Me.colMonthPercent.GrandTotalCellFormat.FormatString = "0.0"
        Me.colMonthPercent.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMonthPercent.Name = "colMonthPercent"
        Me.colMonthPercent.Options.AllowRunTimeSummaryChange = True
        Me.colMonthPercent.TotalCellFormat.FormatString = "0.0"
        Me.colMonthPercent.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMonthPercent.TotalValueFormat.FormatString = "0.0"
        Me.colMonthPercent.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMonthPercent.Visible = False
        '
        'PivotGridField9
        '
        Me.PivotGridField9.AllowedAreas = CType(((DevExpress.XtraPivotGrid.PivotGridAllowedAreas.RowArea Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.ColumnArea) _
            Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.FilterArea), DevExpress.XtraPivotGrid.PivotGridAllowedAreas)
        Me.PivotGridField9.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridField9.AreaIndex = 0
        Me.PivotGridField9.FieldName = "Bedrooms"
        Me.PivotGridField9.Name = "PivotGridField9"
        Me.PivotGridField9.Visible = False
        '
        'PanelControl8
        '
        Me.PanelControl8.Controls.Add(Me.LabelControl11)
        Me.PanelControl8.Controls.Add(Me.cmbSelectOccupancyReport)
        Me.PanelControl8.Controls.Add(Me.txtSaveOR)
        Me.PanelControl8.Controls.Add(Me.btnSaveOccupancyReport)
        Me.PanelControl8.Controls.Add(Me.btnShowOccupancyReportFieldSelector)
        Me.PanelControl8.Controls.Add(Me.LabelControl10)
        Me.PanelControl8.Controls.Add(Me.dteORDateTo)
        Me.PanelControl8.Controls.Add(Me.LabelControl8)
        Me.PanelControl8.Controls.Add(Me.dteORDateFrom)
        Me.PanelControl8.Controls.Add(Me.btnShowOccupancyGraph)
        Me.PanelControl8.Controls.Add(Me.btnPrintPivot)
        Me.PanelControl8.Controls.Add(Me.btnOccupancyReport)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(1287, 71)
        Me.PanelControl8.TabIndex = 2
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl11.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(272, 3)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(236, 38)
        Me.LabelControl11.TabIndex = 12
        Me.LabelControl11.Text = "Select a pre-defined report from the list below or click 'Select Fields' then dra" & _
    "g and drop required fields in to table for custom reports"
        '
        'cmbSelectOccupancyReport
        '
        Me.cmbSelectOccupancyReport.Location = New System.Drawing.Point(272, 46)
        Me.cmbSelectOccupancyReport.Name = "cmbSelectOccupancyReport"
        Me.cmbSelectOccupancyReport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSelectOccupancyReport.Properties.DropDownRows = 15
        Me.cmbSelectOccupancyReport.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSelectOccupancyReport.Size = New System.Drawing.Size(342, 20)
        Me.cmbSelectOccupancyReport.TabIndex = 11
        '
        'txtSaveOR
        '
        Me.txtSaveOR.Location = New System.Drawing.Point(982, 13)
        Me.txtSaveOR.Name = "txtSaveOR"
        Me.txtSaveOR.Size = New System.Drawing.Size(229, 20)
        Me.txtSaveOR.TabIndex = 10
        Me.txtSaveOR.Visible = False
        '
        'btnSaveOccupancyReport
        '
        Me.btnSaveOccupancyReport.Location = New System.Drawing.Point(1147, 36)
        Me.btnSaveOccupancyReport.Name = "btnSaveOccupancyReport"
        Me.btnSaveOccupancyReport.Size = New System.Drawing.Size(64, 17)
        Me.btnSaveOccupancyReport.TabIndex = 9
        Me.btnSaveOccupancyReport.Text = "Save"
        Me.btnSaveOccupancyReport.Visible = False
        '
        'btnShowOccupancyReportFieldSelector
        '
        Me.btnShowOccupancyReportFieldSelector.Image = My.Resources.Resources.navAttach16
        Me.btnShowOccupancyReportFieldSelector.Location = New System.Drawing.Point(514, 7)
        Me.btnShowOccupancyReportFieldSelector.Name = "btnShowOccupancyReportFieldSelector"
        Me.btnShowOccupancyReportFieldSelector.Size = New System.Drawing.Size(100, 26)
        Me.btnShowOccupancyReportFieldSelector.TabIndex = 8
        Me.btnShowOccupancyReportFieldSelector.Text = "Select Fields .."
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(9, 41)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(12, 13)
        Me.LabelControl10.TabIndex = 6
        Me.LabelControl10.Text = "To"
        '
        'dteORDateTo
        '
        Me.dteORDateTo.EditValue = Nothing
        Me.dteORDateTo.Location = New System.Drawing.Point(48, 38)
        Me.dteORDateTo.Name = "dteORDateTo"
        Me.dteORDateTo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteORDateTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteORDateTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteORDateTo.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dteORDateTo.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.dteORDateTo.Size = New System.Drawing.Size(114, 20)
        Me.dteORDateTo.TabIndex = 5
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(9, 15)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl8.TabIndex = 4
        Me.LabelControl8.Text = "From"
        '
        'dteORDateFrom
        '
        Me.dteORDateFrom.EditValue = Nothing
        Me.dteORDateFrom.Location = New System.Drawing.Point(48, 12)
        Me.dteORDateFrom.Name = "dteORDateFrom"
        Me.dteORDateFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteORDateFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteORDateFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteORDateFrom.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dteORDateFrom.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.dteORDateFrom.Size = New System.Drawing.Size(114, 20)
        Me.dteORDateFrom.TabIndex = 3
        '
        'btnShowOccupancyGraph
        '
        Me.btnShowOccupancyGraph.Image = My.Resources.Resources.navAboutSecureTrack
        Me.btnShowOccupancyGraph.Location = New System.Drawing.Point(630, 7)
        Me.btnShowOccupancyGraph.Name = "btnShowOccupancyGraph"
        Me.btnShowOccupancyGraph.Size = New System.Drawing.Size(71, 26)
        Me.btnShowOccupancyGraph.TabIndex = 2
        Me.btnShowOccupancyGraph.Text = "Graph"
        '
        'btnPrintPivot
        '
        Me.btnPrintPivot.Image = My.Resources.Resources.navPrintIcon20px
        Me.btnPrintPivot.Location = New System.Drawing.Point(630, 40)
        Me.btnPrintPivot.Name = "btnPrintPivot"
        Me.btnPrintPivot.Size = New System.Drawing.Size(71, 26)
        Me.btnPrintPivot.TabIndex = 1
        Me.btnPrintPivot.Text = "Print"
        '
        'btnOccupancyReport
        '
        Me.btnOccupancyReport.Image = My.Resources.Resources.navBookings16
        Me.btnOccupancyReport.Location = New System.Drawing.Point(168, 35)
        Me.btnOccupancyReport.Name = "btnOccupancyReport"
        Me.btnOccupancyReport.Size = New System.Drawing.Size(88, 26)
        Me.btnOccupancyReport.TabIndex = 0
        Me.btnOccupancyReport.Text = "Load Data"
        '
        'tbOtherExports
        '
        Me.tbOtherExports.Controls.Add(Me.GridOtherExports)
        Me.tbOtherExports.Controls.Add(Me.PanelControl7)
        Me.tbOtherExports.Image = My.Resources.Resources.navAttach16
        Me.tbOtherExports.Name = "tbOtherExports"
        Me.tbOtherExports.Size = New System.Drawing.Size(1287, 714)
        Me.tbOtherExports.Text = "Guest Contact Export"
        '
        'GridOtherExports
        '
        Me.GridOtherExports.DataSource = Me.BSOtherExports
        Me.GridOtherExports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOtherExports.Location = New System.Drawing.Point(0, 202)
        Me.GridOtherExports.MainView = Me.GridViewOtherExports
        Me.GridOtherExports.Name = "GridOtherExports"
        Me.GridOtherExports.Size = New System.Drawing.Size(1287, 512)
        Me.GridOtherExports.TabIndex = 7
        Me.GridOtherExports.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOtherExports})
        '
        'BSOtherExports
        '
        '
        'GridViewOtherExports
        '
        Me.GridViewOtherExports.GridControl = Me.GridOtherExports
        Me.GridViewOtherExports.Name = "GridViewOtherExports"
        Me.GridViewOtherExports.OptionsBehavior.Editable = False
        Me.GridViewOtherExports.OptionsView.ColumnAutoWidth = False
        Me.GridViewOtherExports.OptionsView.RowAutoHeight = True
        Me.GridViewOtherExports.OptionsView.ShowGroupPanel = False
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.ckIncludeOwnerBookings)
        Me.PanelControl7.Controls.Add(Me.ckFilterByCategory)
        Me.PanelControl7.Controls.Add(Me.gleBookingCategory)
        Me.PanelControl7.Controls.Add(Me.ckiContactFormat)
        Me.PanelControl7.Controls.Add(Me.btnRefresh)
        Me.PanelControl7.Controls.Add(Me.ckFilterByPropertyType)
        Me.PanelControl7.Controls.Add(Me.gridQuoteAdditons)
        Me.PanelControl7.Controls.Add(Me.ckFilterByCartItem)
        Me.PanelControl7.Controls.Add(Me.ckFilterByLocation)
        Me.PanelControl7.Controls.Add(Me.glePropertyType)
        Me.PanelControl7.Controls.Add(Me.LocationSelector1)
        Me.PanelControl7.Controls.Add(Me.LabelControl7)
        Me.PanelControl7.Controls.Add(Me.dteGuestExportArrivalFrom)
        Me.PanelControl7.Controls.Add(Me.ckExportGuestContactDetailsIncludeCancelledBookings)
        Me.PanelControl7.Controls.Add(Me.dteGuestExportArrivalTo)
        Me.PanelControl7.Controls.Add(Me.btnExportGuestContactInformation)
        Me.PanelControl7.Controls.Add(Me.LabelControl9)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1287, 202)
        Me.PanelControl7.TabIndex = 8
        '
        'ckIncludeOwnerBookings
        '
        Me.ckIncludeOwnerBookings.Location = New System.Drawing.Point(14, 122)
        Me.ckIncludeOwnerBookings.Name = "ckIncludeOwnerBookings"
        Me.ckIncludeOwnerBookings.Properties.Caption = "Include owner bookings? (this may override category)"
        Me.ckIncludeOwnerBookings.Size = New System.Drawing.Size(306, 19)
        Me.ckIncludeOwnerBookings.TabIndex = 19
        '
        'ckFilterByCategory
        '
        Me.ckFilterByCategory.Location = New System.Drawing.Point(14, 90)
        Me.ckFilterByCategory.Name = "ckFilterByCategory"
        Me.ckFilterByCategory.Properties.Caption = "Filter by category?"
        Me.ckFilterByCategory.Size = New System.Drawing.Size(143, 19)
        Me.ckFilterByCategory.TabIndex = 18
        '
        'gleBookingCategory
        '
        Me.gleBookingCategory.EditValue = 0
        Me.gleBookingCategory.Enabled = False
        Me.gleBookingCategory.Location = New System.Drawing.Point(183, 90)
        Me.gleBookingCategory.Name = "gleBookingCategory"
        Me.gleBookingCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleBookingCategory.Properties.DisplayMember = "Code"
        Me.gleBookingCategory.Properties.ValueMember = "ID"
        Me.gleBookingCategory.Properties.View = Me.GridViewBookingCategory
        Me.gleBookingCategory.Size = New System.Drawing.Size(137, 20)
        Me.gleBookingCategory.TabIndex = 17
        '
        'GridViewBookingCategory
        '
        Me.GridViewBookingCategory.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn12, Me.GridColumn10, Me.GridColumn11, Me.GridColumn13, Me.GridColumn14})
        Me.GridViewBookingCategory.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.DarkGray
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Expression = "[MCUserID] == 0"
        Me.GridViewBookingCategory.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridViewBookingCategory.Name = "GridViewBookingCategory"
        Me.GridViewBookingCategory.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewBookingCategory.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewBookingCategory.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewBookingCategory.OptionsView.ShowGroupPanel = False
        Me.GridViewBookingCategory.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn12, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "MCUserID"
        Me.GridColumn12.FieldName = "MCUserID"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Code"
        Me.GridColumn10.FieldName = "Code"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.FixedWidth = True
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Description"
        Me.GridColumn11.FieldName = "Description"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 1
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Color"
        Me.GridColumn13.FieldName = "Color"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "TextColor"
        Me.GridColumn14.FieldName = "TextColor"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.ShowInCustomizationForm = False
        '
        'ckiContactFormat
        '
        Me.ckiContactFormat.Location = New System.Drawing.Point(14, 172)
        Me.ckiContactFormat.Name = "ckiContactFormat"
        Me.ckiContactFormat.Properties.Caption = "iContact Format?"
        Me.ckiContactFormat.Size = New System.Drawing.Size(125, 19)
        Me.ckiContactFormat.TabIndex = 16
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(725, 174)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(72, 20)
        Me.btnRefresh.TabIndex = 15
        Me.btnRefresh.Text = "Refresh"
        '
        'ckFilterByPropertyType
        '
        Me.ckFilterByPropertyType.Location = New System.Drawing.Point(14, 64)
        Me.ckFilterByPropertyType.Name = "ckFilterByPropertyType"
        Me.ckFilterByPropertyType.Properties.Caption = "Filter by property type?"
        Me.ckFilterByPropertyType.Size = New System.Drawing.Size(143, 19)
        Me.ckFilterByPropertyType.TabIndex = 14
        '
        'gridQuoteAdditons
        '
        Me.gridQuoteAdditons.Enabled = False
        Me.gridQuoteAdditons.Location = New System.Drawing.Point(335, 38)
        Me.gridQuoteAdditons.MainView = Me.GridViewQuoteAdditions
        Me.gridQuoteAdditons.Name = "gridQuoteAdditons"
        Me.gridQuoteAdditons.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gridQuoteAdditons.Size = New System.Drawing.Size(255, 156)
        Me.gridQuoteAdditons.TabIndex = 13
        Me.gridQuoteAdditons.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewQuoteAdditions})
        '
        'GridViewQuoteAdditions
        '
        Me.GridViewQuoteAdditions.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn8, Me.GridColumn9})
        Me.GridViewQuoteAdditions.GridControl = Me.gridQuoteAdditons
        Me.GridViewQuoteAdditions.Name = "GridViewQuoteAdditions"
        Me.GridViewQuoteAdditions.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewQuoteAdditions.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewQuoteAdditions.OptionsView.ShowGroupPanel = False
        Me.GridViewQuoteAdditions.OptionsView.ShowIndicator = False
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Code"
        Me.GridColumn6.FieldName = "ItemCode"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.AllowFocus = False
        Me.GridColumn6.OptionsColumn.FixedWidth = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        Me.GridColumn6.Width = 50
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Item"
        Me.GridColumn8.FieldName = "ItemDescription"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.AllowFocus = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        Me.GridColumn8.Width = 337
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn9.Caption = "Filter"
        Me.GridColumn9.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn9.FieldName = "Filter"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.FixedWidth = True
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        Me.GridColumn9.Width = 50
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'ckFilterByCartItem
        '
        Me.ckFilterByCartItem.Location = New System.Drawing.Point(333, 13)
        Me.ckFilterByCartItem.Name = "ckFilterByCartItem"
        Me.ckFilterByCartItem.Properties.Caption = "Filter by cart item?"
        Me.ckFilterByCartItem.Size = New System.Drawing.Size(236, 19)
        Me.ckFilterByCartItem.TabIndex = 12
        '
        'ckFilterByLocation
        '
        Me.ckFilterByLocation.Location = New System.Drawing.Point(601, 13)
        Me.ckFilterByLocation.Name = "ckFilterByLocation"
        Me.ckFilterByLocation.Properties.Caption = "Filter by property location?"
        Me.ckFilterByLocation.Size = New System.Drawing.Size(236, 19)
        Me.ckFilterByLocation.TabIndex = 11
        '
        'glePropertyType
        '
        Me.glePropertyType.EditValue = 0
        Me.glePropertyType.Enabled = False
        Me.glePropertyType.Location = New System.Drawing.Point(183, 64)
        Me.glePropertyType.Name = "glePropertyType"
        Me.glePropertyType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.glePropertyType.Properties.DisplayMember = "Type"
        Me.glePropertyType.Properties.ValueMember = "ID"
        Me.glePropertyType.Properties.View = Me.GridLookUpEdit1View
        Me.glePropertyType.Size = New System.Drawing.Size(137, 20)
        Me.glePropertyType.TabIndex = 9
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colType})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceEvenRow = True
        Me.GridLookUpEdit1View.OptionsView.EnableAppearanceOddRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'colType
        '
        Me.colType.Caption = "Type"
        Me.colType.FieldName = "Type"
        Me.colType.Name = "colType"
        Me.colType.Visible = True
        Me.colType.VisibleIndex = 0
        '
        'LocationSelector1
        '
        Me.LocationSelector1.CommunityID = 0
        Me.LocationSelector1.EnableAddLocationToSearch = False
        Me.LocationSelector1.Enabled = False
        Me.LocationSelector1.Location = New System.Drawing.Point(603, 38)
        Me.LocationSelector1.Name = "LocationSelector1"
        Me.LocationSelector1.Size = New System.Drawing.Size(364, 115)
        Me.LocationSelector1.TabIndex = 7
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(16, 16)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(242, 13)
        Me.LabelControl7.TabIndex = 0
        Me.LabelControl7.Text = "Export guest contact information arriving between"
        '
        'dteGuestExportArrivalFrom
        '
        Me.dteGuestExportArrivalFrom.EditValue = Nothing
        Me.dteGuestExportArrivalFrom.Location = New System.Drawing.Point(16, 38)
        Me.dteGuestExportArrivalFrom.Name = "dteGuestExportArrivalFrom"
        Me.dteGuestExportArrivalFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteGuestExportArrivalFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteGuestExportArrivalFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteGuestExportArrivalFrom.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dteGuestExportArrivalFrom.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.dteGuestExportArrivalFrom.Size = New System.Drawing.Size(137, 20)
        Me.dteGuestExportArrivalFrom.TabIndex = 1
        '
        'ckExportGuestContactDetailsIncludeCancelledBookings
        '
        Me.ckExportGuestContactDetailsIncludeCancelledBookings.Location = New System.Drawing.Point(14, 147)
        Me.ckExportGuestContactDetailsIncludeCancelledBookings.Name = "ckExportGuestContactDetailsIncludeCancelledBookings"
        Me.ckExportGuestContactDetailsIncludeCancelledBookings.Properties.Caption = "Include cancelled bookings?"
        Me.ckExportGuestContactDetailsIncludeCancelledBookings.Size = New System.Drawing.Size(170, 19)
        Me.ckExportGuestContactDetailsIncludeCancelledBookings.TabIndex = 6
        '
        'dteGuestExportArrivalTo
        '
        Me.dteGuestExportArrivalTo.EditValue = Nothing
        Me.dteGuestExportArrivalTo.Location = New System.Drawing.Point(183, 38)
        Me.dteGuestExportArrivalTo.Name = "dteGuestExportArrivalTo"
        Me.dteGuestExportArrivalTo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteGuestExportArrivalTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteGuestExportArrivalTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteGuestExportArrivalTo.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dteGuestExportArrivalTo.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.dteGuestExportArrivalTo.Size = New System.Drawing.Size(137, 20)
        Me.dteGuestExportArrivalTo.TabIndex = 2
        '
        'btnExportGuestContactInformation
        '
        Me.btnExportGuestContactInformation.Location = New System.Drawing.Point(825, 174)
        Me.btnExportGuestContactInformation.Name = "btnExportGuestContactInformation"
        Me.btnExportGuestContactInformation.Size = New System.Drawing.Size(72, 20)
        Me.btnExportGuestContactInformation.TabIndex = 5
        Me.btnExportGuestContactInformation.Text = "Export"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(159, 41)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl9.TabIndex = 4
        Me.LabelControl9.Text = "and"
        '
        'SaveCSVFile
        '
        Me.SaveCSVFile.DefaultExt = "csv"
        Me.SaveCSVFile.Filter = "CSV Files|*.csv"
        Me.SaveCSVFile.Title = "Export to CSV File"
        '
        'SaveXLSFile
        '
        Me.SaveXLSFile.DefaultExt = "xls"
        Me.SaveXLSFile.Filter = "Excel Files|*.xls"
        Me.SaveXLSFile.Title = "Export to Microsoft Excel"
        '
        'PanelCustomReports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabReports)
        Me.Name = "PanelCustomReports"
        Me.Size = New System.Drawing.Size(1293, 745)
        CType(Me.lstReports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.tabReports, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabReports.ResumeLayout(False)
        Me.tbStandardReports.ResumeLayout(False)
        Me.tbCustomReports.ResumeLayout(False)
        Me.tbOccupancyReports.ResumeLayout(False)
        CType(Me.PG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSOccupancyReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.PanelControl8.PerformLayout()
        CType(Me.cmbSelectOccupancyReport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSaveOR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteORDateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteORDateTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteORDateFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteORDateFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbOtherExports.ResumeLayout(False)
        CType(Me.GridOtherExports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSOtherExports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOtherExports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.ckIncludeOwnerBookings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFilterByCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleBookingCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBookingCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckiContactFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFilterByPropertyType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridQuoteAdditons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewQuoteAdditions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFilterByCartItem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFilterByLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.glePropertyType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteGuestExportArrivalFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteGuestExportArrivalFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckExportGuestContactDetailsIncludeCancelledBookings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteGuestExportArrivalTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteGuestExportArrivalTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
