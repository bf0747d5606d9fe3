' Builds a report of agent payments due for a chosen date range, which defaults to the month
' ending today. GetReport fetches one DataSet from VS for the two picker dates. It then either
' exports the first table to an .xls file through GridExport, or binds the whole set to
' reportRalletraAgentOweRalletra for preview. The export button calls it with True.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Public Class repRalletraAgentOweRalletra
    Sub New()

         InitializeComponent()

        dteEndDate.EditValue = Date.Today
        ' DateAdd clamps to the shorter month, so an end date of Mar 31 gives a start of Feb 28
        ' (or 29).
        dteStartDate.EditValue = DateAdd(DateInterval.Month, -1, Now.Date)

    End Sub

    Public Overrides Sub GetReport(ByVal Export As Boolean)
        Try
            Cursor = Cursors.WaitCursor

            ' A non-date EditValue makes CDate throw, which is caught below and shown as a report
            ' error.
            Dim ds As DataSet = VS.Report_RalletraAgentOweRalletra(Username, Password, UserID, ConvertDateKindToUnspecified(CDate(dteStartDate.EditValue)), ConvertDateKindToUnspecified(CDate(dteEndDate.EditValue)))

            ' Reset before any dialog so the wait cursor does not stay up while the user picks a
            ' file or views the preview.
            Cursor = Cursors.Default
            If Export = True Then
                ' Display the SaveFileDialog and get the Excel file name from the user.
                Dim saveFileDlg As New SaveFileDialog()
                saveFileDlg.DefaultExt = "xls"
                saveFileDlg.Title = "Excel Export"
                saveFileDlg.Filter = "Excel (*.xls)|*.xls"

                If saveFileDlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    ' Get the path to the Excel file.

                    Dim excelFileName As String = saveFileDlg.FileName
                    GridExport.DataSource = ds.Tables(0)
                    Dim options As New XlsExportOptions()
                    ' Text mode writes cell values as their formatted strings instead of keeping
                    ' number formats.
                    options.TextExportMode = TextExportMode.Text
                    GridExport.ExportToXls(excelFileName, options)
                    Try
                        ' The file is already written here, so a failure only means no program is
                        ' associated with .xls.
                        Process.Start(excelFileName)
                    Catch ex As Exception
                        MsgBoxDX("File created, but unable to find a default application to open it with", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End Try

                End If
            Else

                Dim X As New reportRalletraAgentOweRalletra
                X.DataSource = ds


                Dim d As String = Format(dteStartDate.EditValue, "MMM dd, yyyy")
                Dim d1 As String = Format(dteEndDate.EditValue, "MMM dd, yyyy")
                X.txtSubTitle.Text = "Agent payments due for Arrivals from " & d & " to " & d1


                X.txtMCName.Text = eUser.MCCompanyName


                X.ShowRibbonPreviewDialog()
                ' Runs only after the modal preview is closed.
                X.Dispose()
            End If
        Catch ex As Exception
            ' Needed because the data call can fail before the cursor was reset above.
            Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub btnExport_Click(sender As System.Object, e As System.EventArgs) Handles btnExport.Click
        GetReport(True)

    End Sub
End Class
