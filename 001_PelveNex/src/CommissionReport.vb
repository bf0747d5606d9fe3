' Sets the report's default range to the previous calendar month, then on request fetches the
' commission data set for the chosen dates and date basis, binds it to a report with a matching
' subtitle and shows a preview.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public Class CommissionReport
    Inherits PelveNex.StandardReport

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Dim fiss As DateInterval = DateInterval.Month
        ' Going back one month from today, e.g. 15 March gives 15 February, from which February's
        ' first and last days are built.
        Dim lastmon As Date = DateAdd(fiss, -1, Date.Now.Date)
        StartDate = New Date(lastmon.Year, lastmon.Month, 1)
        ' DaysInMonth accounts for leap years, so February 2024 ends on the 29th.
        EndDate = New Date(lastmon.Year, lastmon.Month, Date.DaysInMonth(lastmon.Year, lastmon.Month))
    End Sub

    Public Overrides Sub GetReport(ByVal Export As Boolean)
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim dsReport As DataSet = VS.Report_CommissionsReport(Username, Password, UserID, General.ConvertDateKindToUnspecified(CDate(dteStartDate.EditValue)), General.ConvertDateKindToUnspecified(CDate(dteEndDate.EditValue)), radDateRange.EditValue, ckOnlyWherePaymentReceived.Checked)
            Me.Cursor = Cursors.Default
            Dim rep As New repCommissionReport
            rep.DataSource = dsReport

            Dim startDateText As String = Format(dteStartDate.EditValue, "d")
            Dim endDateText As String = Format(dteEndDate.EditValue, "d")
            Dim xtra As String = ""
            If ckOnlyWherePaymentReceived.Checked Then xtra = " where full payment has been received"

            ' Any value other than 0, 1 or 2 leaves the subtitle unset.
            Select Case radDateRange.EditValue
                Case 0
                    rep.txtSubTitle.Text = "Date Booked Between " & startDateText & " and " & endDateText & xtra
                Case 1
                    rep.txtSubTitle.Text = "Arrivals Between " & startDateText & " and " & endDateText & xtra
                Case 2
                    rep.txtSubTitle.Text = "Departures Between " & startDateText & " and " & endDateText & xtra
            End Select

            rep.txtMCName.Text = General.eUser.MCCompanyName
            rep.ShowRibbonPreviewDialog()
            ' The report is disposed only after the modal preview closes.
            rep.Dispose()
        Catch ex As Exception
            ' The cursor is restored here because an exception from the fetch skips the earlier
            ' reset.
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
