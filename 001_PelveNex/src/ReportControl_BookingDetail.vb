' Lets the user pick a booking date range, defaulting to the month up to today, and export the
' booking detail report for it to an Excel .xls file. GetReport fetches a DataSet with the current
' user's credentials, binds its first table to the export grid, writes the file and then tries to
' open it. Changing the start date keeps the end date from falling before it.
Imports DevExpress.XtraPrinting

Public Class ReportControl_BookingDetail

    Public Sub New()
        InitializeComponent()

        ' For example, if today is 15 March, the start date defaults to 15 February.
        dteStartDate.EditValue = DateAdd(DateInterval.Month, -1, Date.Today)
        dteEndDate.EditValue = Date.Today

    End Sub

    Public Sub GetReport(Export As Boolean)
        Try
            Cursor = Cursors.WaitCursor
            ' The report is fetched even when Export is False, but its data is only used by the
            ' export path.
            Dim ds As DataSet = General.VS.Report_BookingDetail(General.Username, General.Password,
                                                         General.UserID,
                                                         General.ConvertDateKindToUnspecified(dteStartDate.EditValue),
                                                         General.ConvertDateKindToUnspecified(dteEndDate.EditValue))
            Cursor = Cursors.Default

            If Export Then
                Dim xx As New SaveFileDialog
                xx.DefaultExt = "xls"
                xx.Title = "Excel Export"
                xx.Filter = "Excel (*.xls)|*.xls"
                If xx.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim fileName As String = xx.FileName
                    ' Only the first table of the DataSet is exported.
                    GridExport.DataSource = ds.Tables(0)
                    Dim options As New XlsExportOptions()
                    options.TextExportMode = TextExportMode.Text
                    GridExport.ExportToXls(fileName, options)
                    Try
                        ' A failure to open the file is reported on its own, since the export has
                        ' already succeeded.
                        Process.Start(fileName)
                    Catch ex As Exception
                        General.MsgBoxDX("File created, but unable to find a default application to open it with", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try

                End If
            End If

        Catch ex As Exception
            Cursor = Cursors.Default
            General.MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub dteStartDate_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles dteStartDate.EditValueChanged
        ' MinValue blocks choosing an earlier end date, and the check below moves an existing
        ' earlier end date up to the new start.
        dteEndDate.Properties.MinValue = dteStartDate.EditValue
        If CDate(dteEndDate.EditValue) < CDate(dteStartDate.EditValue) Then
            dteEndDate.EditValue = CDate(dteStartDate.EditValue)
        End If
    End Sub

    Private Sub btnExport_Click(sender As System.Object, e As System.EventArgs) Handles btnExport.Click
        GetReport(True)
    End Sub
End Class
