' Builds a departures report for a chosen date range, either as a print preview or as an Excel
' file. The constructor seeds the two date pickers and their limits, and the start picker's
' handler keeps the end date at or after the start. Both buttons call GetReport, which fetches one
' DataSet from VS.Report_Departures and sends its first table either to DeparturesReport or to
' GridExport.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Public Class ReportControl_Departures

    Public Sub New()
        InitializeComponent()
        ' The end date defaults to a week after today and may be at most two months ahead, while
        ' the start may go back 18 months; for example, on the 10th the end defaults to the 17th.
        dteEndDate.EditValue = DateAdd(DateInterval.Day, 7, Date.Now.Date)
        dteEndDate.Properties.MaxValue = DateAdd(DateInterval.Month, 2, Date.Today)
        ' Setting the start date here raises its change handler, which sets the end picker's
        ' minimum to today.
        dteStartDate.EditValue = Date.Today
        dteStartDate.Properties.MinValue = DateAdd(DateInterval.Month, -18, Date.Today)
    End Sub

    Private Sub btnView_Click(sender As Object, e As EventArgs) Handles btnView.Click
        GetReport(False)
    End Sub
    Public Sub GetReport(Export As Boolean)
        Try
            Cursor = Cursors.WaitCursor
            Dim ds As DataSet
            ds = VS.Report_Departures(Username, Password, UserID, ConvertDateKindToUnspecified(CDate(dteStartDate.EditValue)), ConvertDateKindToUnspecified(CDate(dteEndDate.EditValue)))
            ' The cursor is reset before any dialog opens, and the Catch resets it again if the
            ' fetch throws.
            Cursor = Cursors.Default
            If Export Then
                Dim sd As New SaveFileDialog
                sd.DefaultExt = "xls"
                sd.Title = "Excel Export"
                sd.Filter = "Excel (*.xls)|*.xls"
                If sd.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim xlsfileaddress As String = sd.FileName
                    GridExport.DataSource = ds.Tables(0)

                    Dim exportOptions As New XlsExportOptions
                    ' Text mode writes cell values as plain text rather than keeping their value
                    ' formatting.
                    exportOptions.TextExportMode = TextExportMode.Text

                    GridExport.ExportToXls(xlsfileaddress, exportOptions)

                    ' A failure to open the saved file only shows a notice, because the export has
                    ' already been written.
                    Try
                        System.Diagnostics.Process.Start(xlsfileaddress)
                    Catch ex As Exception
                        MsgBoxDX("File created, but unable to find a default application to open it with", "Export", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End Try

                End If
            Else
                Dim rpt As New DeparturesReport
                rpt.DataSource = ds.Tables(0)
                Dim DateStr, DateStr2 As String
                DateStr = Format(dteStartDate.EditValue, "MMM dd, yyyy")
                DateStr2 = Format(dteEndDate.EditValue, "MMM dd, yyyy")
                rpt.txtSubTitle.Text = "Departures from " & DateStr & " to " & DateStr2
                rpt.txtMCName.Text = eUser.MCCompanyName
                rpt.ShowRibbonPreviewDialog()
                ' The report is disposed only after the modal preview closes.
                rpt.Dispose()
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub dteStartDate_EditValueChanged(sender As Object, e As EventArgs) Handles dteStartDate.EditValueChanged
        ' Raising the minimum and pulling the end date up keeps the end at or after the start;
        ' moving the start to the 20th while the end is the 17th sets the end to the 20th.
        dteEndDate.Properties.MinValue = CDate(dteStartDate.EditValue)
        If CDate(dteEndDate.EditValue) < CDate(dteStartDate.EditValue) Then
            dteEndDate.EditValue = CDate(dteStartDate.EditValue)
        End If
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        GetReport(True)
    End Sub
End Class
