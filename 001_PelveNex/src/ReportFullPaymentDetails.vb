''' <summary>
''' Builds a payments report for a date range picked in two editors and either previews it or saves
''' it as an Excel file. Both buttons call GetReport, which makes one data call and then branches on
''' the Export flag. The range defaults to the month up to today.
''' </summary>
Public Class ReportFullPaymentDetails

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dteEndDate.EditValue = Date.Now.Date
        ' With DateAdd, 15 March gives 15 February, and 31 March is clamped to the last day of
        ' February.
        dteStartDate.EditValue = DateAdd(DateInterval.Month, -1, Date.Now.Date)
    End Sub

    Private Sub btnView_Click(sender As Object, e As EventArgs) Handles btnView.Click
        GetReport(False)
    End Sub


    ''' <summary>
    ''' Any failure, including in the data call, ends in a message box rather than an exception.
    ''' </summary>
    Public Sub GetReport(Export As Boolean)
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim dsReport As DataSet
            dsReport = VS.Report_FullPaymentDetails(Username, Password, UserID, ConvertDateKindToUnspecified(dteStartDate.EditValue), ConvertDateKindToUnspecified(dteEndDate.EditValue))
            Me.Cursor = Cursors.Default

            If Export Then
                Dim dlg As SaveFileDialog = New SaveFileDialog
                dlg.DefaultExt = "xls"
                dlg.Title = "Excel Export"
                dlg.Filter = "Excel (*.xls)|*.xls"

                If dlg.ShowDialog = DialogResult.OK Then
                    Dim FileName As String = dlg.FileName
                    ' Only the first table of the result is exported, through the grid's own Excel
                    ' export.
                    GridExport.DataSource = dsReport.Tables(0)
                    Dim Options As New DevExpress.XtraPrinting.XlsExportOptions()
                    ' Text mode writes the cell values as text.
                    Options.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Text
                    GridExport.ExportToXls(FileName, Options)
                    Try
                        ' Opening the file is best-effort, so a missing default program still
                        ' leaves the saved file in place.
                        System.Diagnostics.Process.Start(FileName)
                    Catch ex As Exception
                        MsgBoxDX("File created, but unable to find a default application to open it with", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try
                End If
            Else
                Dim rpt As New FullPaymentDetailsReport()
                rpt.DataSource = dsReport
                Dim DateFrom, DateTo As String
                DateFrom = Format(dteStartDate.EditValue, "d")
                DateTo = Format(dteEndDate.EditValue, "d")
                rpt.txtSubTitle.Text = "Payments received from " & DateFrom & " to " & DateTo
                rpt.txtMCName.Text = eUser.MCCompanyName
                rpt.ShowRibbonPreviewDialog()
                ' The preview dialog is modal, so the report is disposed only after the user
                ' closes it.
                rpt.Dispose()
            End If
        Catch ex As Exception
            ' The cursor is reset here too, because an exception in the data call skips the reset
            ' after it.
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        GetReport(True)
    End Sub
End Class
