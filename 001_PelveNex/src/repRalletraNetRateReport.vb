' Builds the net rate report for the date range in two date editors, which default to the past
' month. GetReport fetches a DataSet from the service using the user's credentials and saves it as
' XML with schema. It then either exports the first table to an .xls file through GridExport, or
' binds the whole DataSet to a report shown in a preview dialog. Any error in either path ends in
' a message box.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports System.ServiceModel
Partial Public Class repRalletraNetRateReport
    Inherits PelveNex.StandardReport

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dteEndDate.EditValue = Date.Today()
        ' DateAdd clamps to the end of the month, so a run on March 31 defaults the start date to
        ' February 28 or 29.
        dteStartDate.EditValue = DateAdd(DateInterval.Month, -1, Date.Now.Date)

    End Sub

    Public Overrides Sub GetReport(ByVal Export As Boolean)
        Try
            Cursor = Cursors.WaitCursor
            Dim ds As DataSet = General.VS.Report_RalletraNetRate(General.Username, General.Password, General.UserID, _
                                                            General.ConvertDateKindToUnspecified(CDate(dteStartDate.EditValue)), General.ConvertDateKindToUnspecified(CDate(dteEndDate.EditValue)))

            Cursor = Cursors.Default
            ' The XML file is written before the branch, so it is saved even when the user cancels
            ' the save dialog or opens the preview instead.
            ds.WriteXml(General.ApplicationDataFolder & "Report_RalletraNetRate.xml", System.Data.XmlWriteMode.WriteSchema)
            If Export Then
                Dim dlgSave As SaveFileDialog = New SaveFileDialog()
                dlgSave.DefaultExt = "xls"
                dlgSave.Title = "Excel Export"
                dlgSave.Filter = "Excel (*.xls)|*.xls"
                If dlgSave.ShowDialog() = DialogResult.OK Then

                    Dim sFile As String = dlgSave.FileName
                    ' Only the first table is exported; any other tables in the DataSet are left
                    ' out.
                    GridExport.DataSource = ds.Tables(0)
                    Dim opt As New DevExpress.XtraPrinting.XlsExportOptions()
                    opt.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Text
                    GridExport.ExportToXls(sFile, opt)
                    Try
                        ' If the file cannot be opened, the export still counts as done and the
                        ' user only sees a notice.
                        Process.Start(sFile)
                    Catch myException As Exception
                        General.MsgBoxDX("File created, but unable to find a default application to open it with", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try
                    Return
                End If
            Else
                Dim rpt As New reportRalletraNetRateReport()
                rpt.DataSource = ds
                Dim StartDate As String = Format(dteStartDate.EditValue, "MMM dd, yyyy")
                Dim EndDate As String = Format(dteEndDate.EditValue, "MMM dd, yyyy")
                rpt.txtSubTitle.Text = "Arrivals from " & StartDate & " to " & EndDate
                rpt.txtMCName.Text = General.eUser.MCCompanyName
                rpt.ShowRibbonPreviewDialog()
                ' The preview dialog is modal, so the report is disposed only after the user
                ' closes it.
                rpt.Dispose()
            End If
        Catch myException As Exception
            ' The cursor is reset here because the service call may fail before the cursor is
            ' restored above.
            Cursor = Cursors.Default
            General.MsgBoxDX("Error getting report: " & myException.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnExport_Click(sender As System.Object, e As System.EventArgs) Handles btnExport.Click
        GetReport(True)
    End Sub
End Class
