' Shows an occupancy report for a chosen date range. The constructor defaults the range to the
' past month. GetReport fetches the data set from VS, counts the available nights, and sets the
' report's parameter and subtitle before showing the preview.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Public Class Report_Occupancy
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        StartDate = DateAdd(DateInterval.Month, -1, Date.Now.Date)
        EndDate = Date.Now.Date
    End Sub

    Public Overrides Sub GetReport(ByVal Export As Boolean)
        Try
            Cursor = Cursors.WaitCursor
            ' Filters by PropertyID only while ckSelectedPropertyOnly is checked, otherwise passes
            ' 0.
            Dim dt As DataSet = VS.Report_OccupancyReport(Username, Password, UserID, ConvertDateKindToUnspecified(CDate(dteStartDate.EditValue)), ConvertDateKindToUnspecified(CDate(dteEndDate.EditValue)), If(ckSelectedPropertyOnly.Checked, PropertyID, 0))
            Cursor = Cursors.Default
            ' Counts day boundaries crossed, so 1 March to 31 March gives 30 nights.
            Dim AvailNights As Integer = DateDiff(DateInterval.Day, CDate(dteStartDate.EditValue.date), CDate(dteEndDate.EditValue.date), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            Dim report As New OccupancyReport()
            report.AvailableNights.Value = AvailNights
            report.DataSource = dt
            Dim s As String = Format(dteStartDate.EditValue, "d")
            Dim e As String = Format(dteEndDate.EditValue, "d")
            report.txtSubTitle.Text = "Nights Occupied Between " & s & " and " & e & " (" & AvailNights & " available nights)"
            report.txtMCName.Text = eUser.MCCompanyName
            report.ShowRibbonPreviewDialog()
            report.Dispose()
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
