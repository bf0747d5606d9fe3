' Lets the user pick a month range and either preview a month-end balances report or export the
' same data to an Excel file. The constructor fills both year pickers with the current year and
' the five years before it, and sets both to the current year. GetReport turns the chosen months
' into a whole-month date span, fetches a dataset through VS.Report_MonthEndSummary, and uses only
' its first table. The wait cursor is restored on success and in the error handler.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public Class MonthlyOwnerAccountBalances

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ' LOAD THE REPORT RANGES
        Dim CurrentYear As Integer = DateTime.Now.Year
        ' The loop steps down from CurrentYear to EndYear inclusive, so each picker gets six
        ' years, newest first.
        Dim EndYear As Integer = DateTime.Now.Year - 5
        For i As Integer = CurrentYear To EndYear Step -1
            cmbFromYear.Properties.Items.Add(i)
            cmbToYear.Properties.Items.Add(i)
        Next
        cmbFromYear.Text = DateTime.Now.Year
        cmbToYear.Text = DateTime.Now.Year
    End Sub

    Private Sub btnView_Click(sender As Object, e As EventArgs) Handles btnView.Click
        GetReport()
    End Sub
    Sub GetReport(Optional ByVal Export As Boolean = False)
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim dtStartDate As New DateTime(cmbFromYear.EditValue, cmbFromMonth.EditValue, 1)
            ' DaysInMonth makes the range end on the last day of the chosen month, e.g. year 2024
            ' and month 2 give day 29.
            Dim dtEndDate As New DateTime(cmbToYear.EditValue, cmbToMonth.EditValue, DateTime.DaysInMonth(cmbToYear.EditValue, cmbToMonth.EditValue))
            Dim ds As DataSet = VS.Report_MonthEndSummary(UserName, Password, UserID, ConvertDateKindToUnspecified(dtStartDate), ConvertDateKindToUnspecified(dtEndDate))
            ' The cursor is reset before any dialog opens. If the service call throws, the Catch
            ' block resets it instead.
            Me.Cursor = Cursors.Default
            ' Export
            If Export Then
                Dim fd As New SaveFileDialog
                fd.DefaultExt = "xls"
                fd.Title = "Excel Export"
                fd.Filter = "Excel (*.xls)|*.xls"
                If fd.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Dim FileName As String = fd.FileName
                    GridExport.DataSource = ds.Tables(0)
                    Dim expOpt As New DevExpress.XtraPrinting.XlsExportOptions()
                    ' Value mode writes raw cell values rather than their formatted display text.
                    expOpt.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Value
                    GridExport.ExportToXls(FileName, expOpt)
                    ' Opening the file has its own handler, so a missing default application does
                    ' not report the finished export as an error.
                    Try ' open the exported file
                        System.Diagnostics.Process.Start(FileName)
                    Catch ex As Exception
                        General.MsgBoxDX("File created, but unable to find a default application to open it with", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try
                Else
                    Exit Sub
                End If
                Exit Sub
            End If
            ' Preview
            Dim rpt As New MonthlyOwnerAccountBalancesReport()
            rpt.DataSource = ds.Tables(0)
            rpt.txtSubTitle.Text = "Month End Balances from " & MonthName(dtStartDate.Month) & " " & dtStartDate.Year & " to " & MonthName(dtEndDate.Month) & " " & dtEndDate.Year
            rpt.txtMCName.Text = eUser.MCCompanyName
            rpt.ShowRibbonPreviewDialog()
            ' The report is disposed only after the modal preview closes.
            rpt.Dispose()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
