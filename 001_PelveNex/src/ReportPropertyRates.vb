' Fetches a rates data set for the signed-in user and either shows it in a print preview or writes
' its first table to an Excel file. Both buttons call GetReport, and its flag picks the path. The
' fetch uses only the future-date-bands checkbox, not the dates set in the constructor.
Imports DevExpress.XtraGrid.Views
Imports System.IO

Public Class ReportPropertyRates

    Public Sub New()

        InitializeComponent()

        dteEndDate.EditValue = Date.Now.Date
        ' The default range is the month ending today, so 15 March gives 15 February to 15 March.
        dteStartDate.EditValue = DateAdd(DateInterval.Month, -1, Date.Now.Date)

    End Sub

    Private Sub btnView_Click(sender As System.Object, e As System.EventArgs) Handles btnView.Click
        GetReport(False)
    End Sub

    ''' <summary>
    ''' Any exception from the fetch, export or preview ends here: the cursor is reset and the
    ''' message is shown.
    ''' </summary>
    Sub GetReport(Export As Boolean)
        Try
            Cursor = Cursors.WaitCursor

            Dim dsRates As DataSet = VS.Report_MCRates(Username, Password, UserID, ckFutureDateBandsOnly.Checked)

            ' The cursor is reset right after the fetch so that the dialogs below show the normal
            ' cursor.
            Cursor = Cursors.Default

            If Export Then
                'Export GridControl to excel
                Dim sdA As New SaveFileDialog
                sdA.DefaultExt = "xls"
                sdA.Title = "Excel Export"
                sdA.Filter = "Excel (*.xls)|*.xls"
                If sdA.ShowDialog = DialogResult.OK Then
                    Dim SaveFile As String
                    SaveFile = sdA.FileName
                    ' Only the first table is exported.
                    GridExport.DataSource = dsRates.Tables(0)
                    Dim opt As New DevExpress.XtraPrinting.XlsExportOptions()
                    ' Text mode writes cell values as plain text, not with their display
                    ' formatting.
                    opt.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Text
                    GridExport.ExportToXls(SaveFile, opt)
                    ' Try to open excel
                    Try
                        ' If no program opens the file, it is still saved, so the failure is only
                        ' reported.
                        System.Diagnostics.Process.Start(SaveFile)
                    Catch exp As Exception
                        General.MsgBoxDX("File created, but unable to find a default application to open it with", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try

                End If
            Else
                Dim rep As New PropertyRatesReport
                rep.DataSource = dsRates

                ' The two manager labels are shown only for this one user ID.
                If UserID = 16765 Then
                    rep.lblManager.Visible = True
                    rep.lblManager2.Visible = True
                Else
                    rep.lblManager.Visible = False
                    rep.lblManager2.Visible = False
                End If

                rep.txtMCName.Text = eUser.MCCompanyName

                rep.ShowRibbonPreviewDialog()
                ' The preview dialog is modal, so the report is disposed only after it closes.
                rep.Dispose()

            End If


        Catch ex As Exception
            Cursor = Cursors.Default
            General.MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnExport_Click(sender As System.Object, e As System.EventArgs) Handles btnExport.Click
        GetReport(True)
    End Sub

End Class
