' Fetches a free-properties dataset for a date range through VS, then either previews it as a
' printable report or writes it to an Excel file. The View and Export buttons both call GetReport,
' which branches on the Export flag. Changing the start date copies it into the end date, so the
' range starts as a single day.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Public Class ReportControl_EmptyProperties
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dteStartDate.EditValue = Date.Today
        ' Both pickers start on today, so an immediate View requests today only.
        dteEndDate.EditValue = Date.Today
    End Sub

    Private Sub btnView_Click(sender As System.Object, e As System.EventArgs) Handles btnView.Click
        GetReport(False)
    End Sub

    Sub GetReport(ByVal Export As Boolean)
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim dtsReport As DataSet = VS.Report_EmptyProperties(General.Username, _
                                        General.Password, _
                                        General.UserID, _
                                        General.ConvertDateKindToUnspecified(CDate(dteStartDate.EditValue)), _
                                        General.ConvertDateKindToUnspecified(CDate(dteEndDate.EditValue)))

            ' The cursor is also reset in the catch, so it is restored whether or not the fetch
            ' throws.
            Me.Cursor = Cursors.Default

            If Export Then

                '***EXPORT TO EXCEL*******************************************
                Dim FileDialog As New SaveFileDialog
                FileDialog.DefaultExt = "xls"
                FileDialog.Title = "Excel Export"
                FileDialog.Filter = "Excel (*.xls)|*.xls"

                If FileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim sFile As String
                    sFile = FileDialog.FileName

                    ' Only the first table of the returned dataset is exported, with the grid used
                    ' as the export source.
                    GridExport.DataSource = dtsReport.Tables(0)

                    Dim opts As New XlsExportOptions()
                    opts.TextExportMode = TextExportMode.Text

                    GridExport.ExportToXls(sFile, opts)

                    ' A separate Try keeps a missing default application from being reported as a
                    ' failed export.
                    Try
                        System.Diagnostics.Process.Start(sFile)
                    Catch ex As Exception
                        MsgBoxDX("File created, but unable to find a default application to open it with", "Export", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End Try
                End If
            Else
                '***DISPLAY REPORT********************************************
                'PREPARE DATES PORTION OF REPORT

                Dim rep As New EmptyPropertiesReport
                rep.DataSource = dtsReport.Tables(0)
                ' Only the start date appears in the subtitle.
                rep.txtSubTitle.Text = "Free Properties Report for " & Format(dteStartDate.EditValue, "MMM dd, yyyy") & vbCrLf & "(This includes properties where a booking departs on this date)"
                rep.txtMCName.Text = eUser.MCCompanyName
                rep.ShowRibbonPreviewDialog()
                ' Runs once the preview dialog has closed.
                rep.Dispose()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub dteStartDate_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles dteStartDate.EditValueChanged
        ' The end date can still be edited afterwards to widen the range.
        dteEndDate.EditValue = dteStartDate.EditValue
    End Sub

    Private Sub btnExport_Click(sender As System.Object, e As System.EventArgs) Handles btnExport.Click
        GetReport(True)
    End Sub
End Class
