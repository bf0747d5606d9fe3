' Manages user report layout files and builds two data views: an occupancy breakdown and a guest
' contact export. The .repx files in ReportsFolder are listed in lstReports on load. View, delete,
' copy and rename all rebuild a file's path as ReportsFolder & name & ".repx", and the list is
' reloaded through GetUserReportFiles after each change. ViewOrCustomizeReport binds the local XML
' data file to a CustomReport. The occupancy button splits each booking into one row per night
' inside the chosen range, and pivot layouts are saved and restored as XML in an "Occupancy Report
' Definitions" subfolder. RefreshGuestContacts depends on dsE, which is filled when the Other
' Exports tab is entered.
Imports DevExpress.XtraReports.UI
Partial Public Class PanelCustomReports
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''Each report is stored in its own .repx file
    'Function to open a report, populate it with data and control to view the report or directly to design the report
    ''open the report format file
    ''we use refreshed data for all reports
    ''get data from Local Data file
    ''Populate data info from Data File
    ''Set up Table Relationships
    Public Function ViewOrCustomizeReport() As CustomReport
        ' ReportsFolder is joined to the name with no separator, so it must already end in one.
        ' The name comes from the list, so selecting "Monthly" opens ReportsFolder &
        ' "Monthly.repx".
        Dim fn As String = ReportsFolder & lstReports.SelectedValue & ".repx"
        ' The cursor is reset here because the caller may have set a wait cursor. Callers must
        ' handle the Nothing that is returned when the file is missing.
        If System.IO.File.Exists(fn) = False Then
            Me.Cursor = Cursors.Default
            MsgBoxDX("Report file not found: " & fn, "Report not found", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return Nothing
        End If

        Status("Reading Data File")
        Dim DS As New DataSet
        ' The whole local file is read on each call, so a report shows the data from the last
        ' local copy, not live data.
        DS.ReadXml(DataFile)
        ' Item and AccountReference are stored encrypted. They are decrypted in place with
        ' Password so the report shows readable values, which needs a PropertyDetails table in the
        ' file.
        For Each r As DataRow In DS.Tables("PropertyDetails").Rows
            r("Item") = Decrypt(r("Item"), Password)
            r("AccountReference") = Decrypt(r("AccountReference"), Password)
        Next
        ' Relationships are added before binding so the layout can reach related tables from each
        ' row.
        DS = SetTableRelationships(DS)

        Status("Creating Report")
        Dim uc As New CustomReport
        uc.LoadLayout(fn)
        DS.DataSetName = "Custom Report"
        uc.DataSource = DS
        Return uc
    End Function

    Public Sub GetLastDataUpdateDate()
        If System.IO.File.Exists(DataFile) Then
            Dim aFileInfo As System.IO.FileInfo
            ' The data file's last write time stands in for the date of the last copy, because the
            ' label reports that file's timestamp and nothing else.
            aFileInfo = My.Computer.FileSystem.GetFileInfo(DataFile)
            Dim d As Date
            d = aFileInfo.LastWriteTime
            lblLastUpdate.Text = "Date of last copy to PC: " & d
        Else
            lblLastUpdate.Text = "No local data file exists"
        End If
    End Sub
    Private Sub btnRefreshLocalData_Click(sender As Object, e As EventArgs) Handles btnRefreshLocalData.Click
        GetLocalDataCopy()
    End Sub

    'Each report will be defined in a .repx file.
    ''The name of the file is the report name.
    Public Sub GetUserReportFiles()
        Dim fil As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        ' Only top-level .repx files are listed. Each list entry is the file name without its
        ' extension, which is exactly the name the other handlers use to rebuild the path.
        fil = My.Computer.FileSystem.GetFiles(ReportsFolder, FileIO.SearchOption.SearchTopLevelOnly, "*.repx")
        lstReports.Items.Clear()
        Dim f As String
        Dim r As String
        For Each r In fil
            f = System.IO.Path.GetFileNameWithoutExtension(r)
            lstReports.Items.Add(f)
        Next
    End Sub

    Private Sub PanelCustomReports_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both steps only read from disk, so the label and the list reflect the folder's state
        ' when the panel loads.
        GetLastDataUpdateDate()
        GetUserReportFiles()
    End Sub

    Private Sub btnViewReport_Click(sender As Object, e As EventArgs) Handles btnViewReport.Click
        ViewReport()
    End Sub

    Private Sub btnDeleteReport_Click(sender As Object, e As EventArgs) Handles btnDeleteReport.Click
        DeleteReport()
    End Sub

    Public Sub DeleteReport()
        ' Deletion goes ahead only when exactly one report is selected. With zero or several
        ' selected, nothing happens.
        If lstReports.SelectedItems.Count <> 1 Then
            Exit Sub
        End If

        If MsgBoxDX("Are you sure you would like to delete the selected report?" & vbCrLf & vbCrLf & lstReports.SelectedValue, "Delete Report", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        Dim fn As String = ReportsFolder & lstReports.SelectedValue & ".repx"
        Try
            System.IO.File.Delete(fn)
            ' The list entry is removed only after File.Delete returns. If the delete throws, the
            ' catch shows the message and both the file and the entry stay.
            lstReports.Items.Remove(lstReports.SelectedValue)
            Status("Report deleted")
        Catch ex As Exception
            MsgBoxDX("Error deleting report file: " & ex.Message, "Error deleting report", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub


    Private Sub lstReports_DoubleClick(sender As Object, e As EventArgs) Handles lstReports.DoubleClick
        If lstReports.SelectedItems.Count = 1 Then
            ViewReport()
        End If
    End Sub

    Private Sub btnOpenFolder_Click(sender As Object, e As EventArgs) Handles btnOpenFolder.Click
        System.Diagnostics.Process.Start(ReportsFolder)
    End Sub

    Private Sub btnNewReport_Click(sender As Object, e As EventArgs) Handles btnNewReport.Click
        Dim f As New frmAddCopyRenameReport
        ' SetFormType is given the folder when adding, but the full .repx path when copying or
        ' renaming, so the dialog knows which file to act on.
        f.SetFormType(ReportsFolder) = frmAddCopyRenameReport.FormTypes.Add
        f.ShowDialog()
        If f.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The list is reloaded before selecting the result so that the new title is already an
            ' item when SelectedItem is set.
            GetUserReportFiles()
            Dim n As String = f.ResultingReportTitle.Trim
            lstReports.SelectedItem = n
        End If
        f.Dispose()
    End Sub

    Private Sub btnCopyReport_Click(sender As Object, e As EventArgs) Handles btnCopyReport.Click
        If lstReports.SelectedItem Is Nothing Then Exit Sub
        Dim f As New frmAddCopyRenameReport
        f.SetFormType(ReportsFolder & lstReports.SelectedItem.ToString.Trim & ".repx") = frmAddCopyRenameReport.FormTypes.Copy
        f.ShowDialog()
        If f.DialogResult = Windows.Forms.DialogResult.OK Then
            GetUserReportFiles()
            Dim n As String = f.ResultingReportTitle.Trim
            lstReports.SelectedItem = n
        End If
        f.Dispose()
    End Sub

    Private Sub btnRenameReport_Click(sender As Object, e As EventArgs) Handles btnRenameReport.Click
        If lstReports.SelectedItem Is Nothing Then Exit Sub
        Dim f As New frmAddCopyRenameReport
        f.SetFormType(ReportsFolder & lstReports.SelectedItem.ToString.Trim & ".repx") = frmAddCopyRenameReport.FormTypes.Rename
        f.ShowDialog()
        If f.DialogResult = Windows.Forms.DialogResult.OK Then
            GetUserReportFiles()
            Dim n As String = f.ResultingReportTitle.Trim
            lstReports.SelectedItem = n
        End If
        f.Dispose()
    End Sub

    Private Sub dteGuestExportArrivalFrom_EditValueChanged(sender As Object, e As EventArgs) Handles dteGuestExportArrivalFrom.EditValueChanged

        ' Setting MinValue from the chosen From date keeps the To editor from accepting an earlier
        ' arrival date.
        dteGuestExportArrivalTo.Properties.MinValue = CDate(dteGuestExportArrivalFrom.EditValue)
    End Sub

    Private Sub btnOccupancyReport_Click(sender As Object, e As EventArgs) Handles btnOccupancyReport.Click
        Cursor = Cursors.WaitCursor
        ShowPleaseWait("Loading Data")

        ' Both range dates are converted to the Unspecified kind before the call. The same editor
        ' values are compared again in the night loop below.
        Dim OR_DS As DataSet = VS.GetOccupancyReports(Username, Password, UserID, ConvertDateKindToUnspecified(dteORDateFrom.EditValue), ConvertDateKindToUnspecified(dteORDateTo.EditValue), False)

        Dim Booking As Object
        Dim DailyRate As Decimal
        Dim DT As New DataTable
        DT.TableName = "Occupancy"
        DT.Columns.Add(New DataColumn("Date", GetType(Date)))
        DT.Columns.Add(New DataColumn("Bedrooms", GetType(Integer)))
        DT.Columns.Add(New DataColumn("Property", GetType(String)))
        DT.Columns.Add(New DataColumn("Community", GetType(String)))
        DT.Columns.Add(New DataColumn("Class", GetType(String)))
        DT.Columns.Add(New DataColumn("AvgRate", GetType(Decimal)))
        DT.Columns.Add(New DataColumn("Category", GetType(String)))
        DT.Columns.Add(New DataColumn("OwnerBooking", GetType(String)))
        DT.Columns.Add(New DataColumn("MonthPercent", GetType(Decimal)))
        DT.Columns.Add(New DataColumn("YearPercent", GetType(Decimal)))
        ' An Unspecified mode stores the dates without a time zone, so they are not shifted when
        ' the table is serialised or bound.
        DT.Columns("Date").DateTimeMode = DataSetDateTime.Unspecified

        Dim TotalCount As Integer = OR_DS.Tables(0).Rows.Count
        Dim RecordCounter As Integer = 0
        Dim CurrentDate As Date
        Dim ORDR As DataRow
        For Each Booking In OR_DS.Tables(0).Rows
            RecordCounter += 1
            ' The progress text updates on records 1, 251, 501 and so on, which keeps message
            ' updates rare on large result sets.
            If (RecordCounter Mod 250) = 1 Then ShowPleaseWait("Loading Booking " & RecordCounter & " of " & TotalCount)
            ' The nightly rate is the base rental spread evenly over the nights, rounded to two
            ' places. For example, 1000 / 7 gives 142.86 on each night's row.
            DailyRate = Math.Round(Booking("BaseRentalAmount") / Booking("TotalBookingNights"), 2)
            ' One candidate date is generated per night, starting at DateFrom. A 4-night stay from
            ' 30 March gives 30 and 31 March and 1 and 2 April, and only nights inside the
            ' selected range become rows.
            For I As Integer = 0 To Booking("TotalBookingNights") - 1
                CurrentDate = DateAdd(DateInterval.Day, I, Booking("DateFrom")).Date
                If CurrentDate >= dteORDateFrom.EditValue And CurrentDate <= dteORDateTo.EditValue Then
                    ORDR = DT.NewRow
                    ORDR("Date") = CurrentDate
                    ORDR("Property") = Booking("Property")
                    ORDR("Community") = Booking("Community")
                    ORDR("Class") = Booking("Class")
                    ORDR("AvgRate") = DailyRate
                    ORDR("Category") = Booking("Category")
                    ORDR("OwnerBooking") = Booking("OwnerBooking")
                    ORDR("Bedrooms") = Booking("Bedrooms")
                    ' Each night is worth its share of the month, for example 100 / 31 ≈ 3.2258 in
                    ' March. Summing these for a property over a month gives that month's
                    ' occupancy percent, and 30 booked nights in June sum to 100.
                    ORDR("MonthPercent") = 1 / Date.DaysInMonth(CurrentDate.Year, CurrentDate.Month) * 100
                    ' The same idea applies per year: 100 / 365, or 100 / 366 in a leap year. The
                    ' sum across a property's rows for a year is its yearly occupancy percent.
                    ORDR("YearPercent") = 1 / (If(Date.IsLeapYear(CurrentDate.Year), 366, 365)) * 100
                    DT.Rows.Add(ORDR)
                End If
            Next
        Next
        ShowPleaseWait("Writing Results")
        ' The table is placed in a new DataSet before its first table is handed to
        ' BSOccupancyReport as the data source.
        Dim NewDS As New DataSet
        NewDS.Tables.Add(DT)
        BSOccupancyReport.DataSource = NewDS.Tables(0)
        Cursor = Cursors.Default
        HidePleaseWait()

    End Sub

    Public Sub CreateORFields()
        ' Both fields read the same Date column. One is grouped by year and one by month, so the
        ' pivot can nest months under years.
        Dim PivField0 As New DevExpress.XtraPivotGrid.PivotGridField("Date", DevExpress.XtraPivotGrid.PivotArea.ColumnArea)
        Dim PivField1 As New DevExpress.XtraPivotGrid.PivotGridField("Date", DevExpress.XtraPivotGrid.PivotArea.ColumnArea)
        PG1.Fields.Add(PivField0)
        PG1.Fields.Add(PivField1)


        PivField0.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateYear
        PivField0.Caption = "Year"
        PivField0.AllowedAreas = DevExpress.XtraPivotGrid.PivotGridAllowedAreas.RowArea Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.ColumnArea Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.FilterArea
        PivField1.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateMonth
        PivField1.Caption = "Month"
        PivField1.AllowedAreas = DevExpress.XtraPivotGrid.PivotGridAllowedAreas.RowArea Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.ColumnArea Or DevExpress.XtraPivotGrid.PivotGridAllowedAreas.FilterArea

        ' With ProvideDataByColumns set to False, the chart data the pivot supplies (see
        ' btnShowOccupancyGraph_Click) is taken by rows rather than by columns.
        PG1.OptionsChartDataSource.ProvideDataByColumns = False

        Try
            ' The definitions folder is created before LoadOccupancyReportDefinitions reads it,
            ' because DirectoryInfo.GetFiles throws on a missing directory.
            My.Computer.FileSystem.CreateDirectory(ReportsFolder & "Occupancy Report Definitions/")
        Finally
        End Try

        LoadOccupancyReportDefinitions()

    End Sub
    Public Sub LoadOccupancyReportDefinitions()
        cmbSelectOccupancyReport.Properties.Items.Clear()
        ' "Default" is always the first entry and is selected at once, so the selection handler
        ' can restore the built-in layout.
        cmbSelectOccupancyReport.Properties.Items.Add("Default")
        cmbSelectOccupancyReport.SelectedIndex = 0
        Dim xmlInfo As System.IO.FileInfo() 'declare a new array of Fileinfo
        Dim oneDir As New System.IO.DirectoryInfo(ReportsFolder & "Occupancy Report Definitions/")
        xmlInfo = oneDir.GetFiles("*.xml") 'bring only xml in this case 
        For Each fInfo As System.IO.FileInfo In xmlInfo
            ' default.xml is skipped, compared in lower case, because "Default" is already in the
            ' list. Every other .xml file appears under its name without the extension.
            If fInfo.Name.ToLower <> "default.xml" Then
                cmbSelectOccupancyReport.Properties.Items.Add(fInfo.Name.Replace(".xml", ""))
            End If
        Next
    End Sub

    Private Sub btnPrintPivot_Click(sender As Object, e As EventArgs) Handles btnPrintPivot.Click
        ' Printing depends on a separate library being loaded. Without it, the user gets a message
        ' instead of the preview.
        If PG1.IsPrintingAvailable = False Then
            MsgBoxDX("Required DLL file is missing", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        PG1.ShowRibbonPrintPreview()
    End Sub

    Private Sub btnShowOccupancyGraph_Click(sender As Object, e As EventArgs) Handles btnShowOccupancyGraph.Click
        frmOccupancyGraph.Show()
        ' The chart is bound to the pivot grid itself, so it shows whatever the current pivot
        ' layout and data produce.
        frmOccupancyGraph.ChartControl1.DataSource = PG1
    End Sub

 
    Private Sub tabReports_Click(sender As Object, e As EventArgs) Handles tabReports.Click

    End Sub

    Private Sub tabReports_SelectedPageChanging(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles tabReports.SelectedPageChanging
        If e.Page Is tbOccupancyReports Then
            ' The field customization window opens each time the occupancy tab is about to be
            ' shown.
            PG1.FieldsCustomization()
        End If
        ' The lookup data is fetched again every time this tab is entered. dsE is kept in a field
        ' because RefreshGuestContacts passes it on, so this tab must be visited before
        ' refreshing.
        If e.Page Is tbOtherExports Then
            Me.Cursor = Cursors.WaitCursor
            Dim DS As DataSet = VS.GetPropertyTypes()
            glePropertyType.Properties.DataSource = DS.Tables(0)
            dsE = VS.GetQuoteAdditionsForFilter(Username, Password, UserID)
            BSQuoteAdditions.DataSource = dsE.Tables(0)
            gridQuoteAdditons.DataSource = BSQuoteAdditions
            Dim DS2 As DataSet = VS.GetBookingCategories(UserID)
            gleBookingCategory.Properties.DataSource = DS2.Tables(0)
            Me.Cursor = Cursors.Default

        End If

    End Sub

    Private Sub PanelCustomReports_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

    End Sub

    Private Sub btnShowOccupancyReportFieldSelector_Click(sender As Object, e As EventArgs) Handles btnShowOccupancyReportFieldSelector.Click
        PG1.FieldsCustomization()

    End Sub

    Private Sub btnSaveOccupancyReport_Click(sender As Object, e As EventArgs) Handles btnSaveOccupancyReport.Click
        Try
            My.Computer.FileSystem.CreateDirectory(ReportsFolder & "Occupancy Report Definitions/")
        Finally
        End Try
        ' The file takes its name from txtSaveOR, so saving under an existing name replaces that
        ' layout. The combo list is then reloaded to include it.
        Dim ReportFileName As String = ReportsFolder & "Occupancy Report Definitions/" & txtSaveOR.EditValue & ".xml"
        PG1.SaveLayoutToXml(ReportFileName, DevExpress.Utils.OptionsLayoutBase.FullLayout)
        LoadOccupancyReportDefinitions()
    End Sub

    Private Sub cmbSelectOccupancyReport_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSelectOccupancyReport.SelectedIndexChanged
        Dim RepName As String = cmbSelectOccupancyReport.EditValue
        ' "Default" maps to the file "Property Occupancy by Month-Year.xml" rather than to a file
        ' named Default.
        If RepName = "Default" Then RepName = "Property Occupancy by Month-Year"
        Try
            My.Computer.FileSystem.CreateDirectory(ReportsFolder & "Occupancy Report Definitions/")
        Finally
        End Try
        Dim ReportFileName As String = ReportsFolder & "Occupancy Report Definitions/" & RepName & ".xml"
        PG1.RestoreLayoutFromXml(ReportFileName, DevExpress.Utils.OptionsLayoutBase.FullLayout)
        ' After a layout is restored, AvgRate's cell format is set to two decimals. This needs the
        ' restored layout to contain a field named AvgRate.
        PG1.Fields("AvgRate").CellFormat.FormatString = "0.00"
    End Sub
    Private Sub ckFilterByLocation_CheckedChanged(sender As Object, e As EventArgs) Handles ckFilterByLocation.CheckedChanged
        LocationSelector1.Enabled = ckFilterByLocation.Checked

    End Sub

    Private Sub glePropertyType_EditValueChanged(sender As Object, e As EventArgs) Handles glePropertyType.EditValueChanged

    End Sub

    Private Sub ckFilterByCartItem_CheckedChanged(sender As Object, e As EventArgs) Handles ckFilterByCartItem.CheckedChanged
        gridQuoteAdditons.Enabled = ckFilterByCartItem.Checked
    End Sub

    Private Sub ckFilterByPropertyType_CheckedChanged(sender As Object, e As EventArgs) Handles ckFilterByPropertyType.CheckedChanged
        glePropertyType.Enabled = ckFilterByPropertyType.Checked
    End Sub

    Private Sub btnExportGuestContactInformation_Click(sender As Object, e As EventArgs) Handles btnExportGuestContactInformation.Click
        ' The dialog is chosen by ckiContactFormat: CSV when checked, otherwise XLS. The same flag
        ' is also passed to ExportGuestContactDetails during the refresh.
        Dim f As SaveFileDialog = SaveXLSFile
        If ckiContactFormat.Checked Then f = SaveCSVFile
        If f.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        If f.FileName = "" Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        If ckiContactFormat.Checked Then
            Dim csvE As New DevExpress.XtraPrinting.CsvExportOptions
            ' Strings that contain the separator are quoted so that values holding commas stay in
            ' one column.
            csvE.QuoteStringsWithSeparators = True
            GridViewOtherExports.ExportToCsv(f.FileName, csvE)
        Else
            Dim xlsE As New DevExpress.XtraPrinting.XlsxExportOptions
            GridViewOtherExports.ExportToXls(f.FileName)
        End If

        Me.Cursor = Cursors.Default
        ' The exported file is opened with the program associated with its extension.
        System.Diagnostics.Process.Start(f.FileName)
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        RefreshGuestContacts()
    End Sub

    Public Sub RefreshGuestContacts()
        Try
            ' Each ID stays 0 unless location filtering is on and the checkbox for that level is
            ' ticked, so unticked levels are passed as 0.
            Dim CountryID As Integer = 0
            Dim StateID As Integer = 0
            Dim CityID As Integer = 0
            Dim CommunityID As Integer = 0
            If ckFilterByLocation.Checked Then
                If LocationSelector1.ckCountry.Checked Then CountryID = LocationSelector1.gleCountry.EditValue
                If LocationSelector1.ckState.Checked Then StateID = LocationSelector1.gleState.EditValue
                If LocationSelector1.ckCity.Checked Then CityID = LocationSelector1.gleCity.EditValue
                If LocationSelector1.ckCommunity.Checked Then CommunityID = LocationSelector1.gleCommunity.EditValue
            End If

            Me.Cursor = Cursors.WaitCursor
            ' The grid is unbound and its columns cleared so that the columns are rebuilt from the
            ' new result's schema, which may change with the chosen filters and format.
            GridOtherExports.DataSource = Nothing
            GridViewOtherExports.Columns.Clear()
            Dim DS As DataSet = VS.ExportGuestContactDetails(Username, Password, UserID, ConvertDateKindToUnspecified(dteGuestExportArrivalFrom.DateTime.Date), _
                                                             ConvertDateKindToUnspecified(dteGuestExportArrivalTo.DateTime.Date), _
                                                             ckExportGuestContactDetailsIncludeCancelledBookings.EditValue, _
                                                             If(ckFilterByPropertyType.Checked, glePropertyType.EditValue, 0), _
                                                             ckFilterByCartItem.Checked, _
                                                             dsE, ckFilterByLocation.Checked, CountryID, StateID, CityID, CommunityID, ckiContactFormat.Checked, ckFilterByCategory.Checked, gleBookingCategory.EditValue, ckIncludeOwnerBookings.Checked)
            BSOtherExports.DataSource = DS.Tables(0)
            GridOtherExports.DataSource = BSOtherExports
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("RefreshGuestContacts: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub ckFilterByCategory_CheckedChanged(sender As Object, e As EventArgs) Handles ckFilterByCategory.CheckedChanged
        gleBookingCategory.Enabled = ckFilterByCategory.Checked
    End Sub

    Private Sub GridViewBookingCategory_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewBookingCategory.CustomDrawCell
        Try
            If e.Column.FieldName = "Code" Then
                ' Only the Code column is coloured. Its background and text colours come from the
                ' row's Color and TextColor integers, read as ARGB values.
                Dim color As Integer = GridViewBookingCategory.GetRowCellValue(e.RowHandle, "Color")
                e.Appearance.BackColor = Drawing.Color.FromArgb(color)
                ' The second background colour is set to white alongside the category colour.
                e.Appearance.BackColor2 = Drawing.Color.White
                Dim colorText As Integer = GridViewBookingCategory.GetRowCellValue(e.RowHandle, "TextColor")
                e.Appearance.ForeColor = Drawing.Color.FromArgb(colorText)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub tabQuickBooks_Click(sender As Object, e As EventArgs)

    End Sub
End Class
