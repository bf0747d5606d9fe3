' Fetches an occupied-properties dataset for the date picked in dteStartDate and either previews
' it as a DevExpress report or saves its first table as an .xls file. The View and Export buttons
' both call GetReport, and its Boolean flag picks the branch. The service call and any error
' handling are shared by both paths.
Imports DevExpress.XtraReports.UI
Imports System.Windows.Forms
Imports DevExpress.XtraPrinting

Public Class ReportControl_OccupiedProperties

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Sets a default date so the CDate conversion in GetReport has a value; an empty editor
        ' would make that conversion throw, and the catch block would report it.
        dteStartDate.EditValue = Date.Today
    End Sub

    Private Sub btnView_Click(sender As Object, e As EventArgs) Handles btnView.Click
        GetReport(False)
    End Sub

    Public Sub GetReport(Export As Boolean)
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The date's Kind is set to Unspecified before it is sent. On success the wait cursor
            ' is cleared just below; on failure the catch block clears it.
            Dim ds As DataSet = General.VS.Report_OccupiedProperties(General.Username, General.Password, _
                                                             General.UserID, _
                                                             General.ConvertDateKindToUnspecified(CDate(dteStartDate.EditValue)))
            Me.Cursor = Cursors.Default
            If Export Then
                'Excel export
                Dim dlg As New SaveFileDialog
                dlg.DefaultExt = "xls"
                dlg.Title = "Excel Export"
                dlg.Filter = "Excel (*.xls)|*.xls"
                If dlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Dim FilePath As String = dlg.FileName
                    ' Only the first table is exported, through the GridExport grid;
                    ' TextExportMode.Text writes cell values as text rather than formatted values.
                    GridExport.DataSource = ds.Tables(0)
                    Dim options = New XlsExportOptions()
                    options.TextExportMode = TextExportMode.Text
                    GridExport.ExportToXls(FilePath, options)
                    Try
                        ' Opens the saved file with its associated program; if that fails, the
                        ' file is kept and the user is only informed.
                        System.Diagnostics.Process.Start(FilePath)
                    Catch ex As Exception
                        General.MsgBoxDX("File created, but unable to find a default application to open it with", "Export", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    End Try
                End If
            Else
                Dim report As New OccupiedPropertiesReport
                report.DataSource = ds.Tables(0)
                report.txtSubTitle.Text = "Occupied Properties Report " & Format(dteStartDate.EditValue, "MMM dd, yyyy")
                report.txtMCName.Text = General.eUser.MCCompanyName
                report.Parameters("ReportDate").Value = dteStartDate.EditValue
                report.ShowRibbonPreviewDialog()
                ' ShowRibbonPreviewDialog returns once the preview is closed, so the report can be
                ' disposed here.
                report.Dispose()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting report: " & ex.Message, "Oops!", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        GetReport(True)
    End Sub
End Class
