' Lets the user choose an arrival date range, fetches booking data for it through
' General.VS.Report_BookingReportByAgent, and either previews it as a printable report or writes
' it to an Excel file. Both buttons call GetReport, whose flag picks the path. The start-date
' handler keeps the end date from falling before the start date.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting

Public Class ReportControl_BookingReportByAgent

    Public Sub New()
        InitializeComponent()
        ' The end date is set before the start date, so the start-date handler compares against
        ' the intended end date. Together they give a one-month window, e.g. 10 Mar to 10 Apr.
        dteEndDate.EditValue = DateAdd(DateInterval.Month, 1, Date.Now.Date)
        dteStartDate.EditValue = Date.Today
    End Sub

    Private Sub btnView_Click(sender As Object, e As EventArgs) Handles btnView.Click
        GetReport(False)
    End Sub

    Public Sub GetReport(ByVal Export As Boolean)
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The cursor is reset on the next line only on success; the catch block resets it on
            ' failure.
            Dim ds As DataSet = General.VS.Report_BookingReportByAgent(General.Username, General.Password, _
                                        General.UserID, _
                                        General.ConvertDateKindToUnspecified(CDate(dteStartDate.EditValue)), General.ConvertDateKindToUnspecified(CDate(dteEndDate.EditValue)))
            Me.Cursor = Cursors.Default
            ' Each booking is linked to its extras by BookingID; a missing table or column throws
            ' here and ends in the catch below.
            Dim relExtras As DataRelation = New DataRelation("Extras", ds.Tables("Bookings").Columns("BookingID"), ds.Tables("Extras").Columns("BookingID"))
            ds.Relations.Add(relExtras)

            If Export Then
                ' process excel export here
                Dim sfdSave As New SaveFileDialog
                sfdSave.DefaultExt = "xls"
                sfdSave.Title = "Excel Export"
                sfdSave.Filter = "Excel (*.xls)|*.xls"
                If sfdSave.ShowDialog = DialogResult.OK Then
                    Dim FileName As String = sfdSave.FileName
                    ' Only the first table is exported, so the Extras relation plays no part in
                    ' this path.
                    Me.GridExport.DataSource = ds.Tables(0)

                    Dim optsXLS As New XlsExportOptions
                    ' Cell values are written as text rather than keeping their value types.
                    optsXLS.TextExportMode = TextExportMode.Text
                    GridExport.ExportToXls(FileName, optsXLS)
                    ' A failure to open the file is reported on its own, since the file has
                    ' already been written by then.
                    Try
                        Process.Start(FileName)
                    Catch ex As Exception
                        General.MsgBoxDX("File created, but unable to find a default application to open it with", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try
                End If
            Else
                Dim rptReport As New BookingsByAgent
                rptReport.DataSource = ds
                Dim strStartIn As String = Format(dteStartDate.EditValue, "MMM dd, yyyy")
                Dim strendOut As String = Format(dteEndDate.EditValue, "MMM dd, yyyy")
                rptReport.txtSubTitle.Text = "Arrivals from " & strStartIn & " to " & strendOut
                rptReport.txtMCName.Text = General.eUser.MCCompanyName
                rptReport.ShowRibbonPreviewDialog()
                ' The report is disposed once the preview dialog returns.
                rptReport.Dispose()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    
    Private Sub dteStartDate_EditValueChanged(sender As Object, e As EventArgs) Handles dteStartDate.EditValueChanged
        ' An end date already earlier than the new start date is pulled up to it, e.g. start 5 Jun
        ' with end 1 Jun becomes end 5 Jun.
        dteEndDate.Properties.MinValue = CDate(dteStartDate.EditValue)
        If CDate(dteEndDate.EditValue) < CDate(dteStartDate.EditValue) Then
            dteEndDate.EditValue = CDate(dteStartDate.EditValue)
        End If
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        GetReport(True)
    End Sub
End Class
