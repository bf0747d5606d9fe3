' Lets the user pick a start and end date, fetches arrival data for that range through
' VS.Report_ArrivalsProperty, binds the first returned table to an ArrivalsProperty report and
' opens a ribbon preview. The start date defaults to today and can go back at most three months;
' the end date defaults to a week ahead and never precedes the start.
Imports DevExpress.XtraReports.UI

Public Class ReportControl_ArrivalsProperty
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dteEndDate.EditValue = DateAdd(DateInterval.Day, 7, Date.Now.Date)
        dteStartDate.EditValue = Date.Today
        dteStartDate.Properties.MinValue = DateAdd(DateInterval.Month, -3, Date.Today)

    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        GetReport()
    End Sub

    Public Overridable Sub GetReport()
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim ds = VS.Report_ArrivalsProperty(Username, Password, UserID, _
                                                ConvertDateKindToUnspecified(CDate(dteStartDate.EditValue)), _
                                                ConvertDateKindToUnspecified(CDate(dteEndDate.EditValue)))

            ' The cursor is reset once the data has arrived, because the preview that follows is a
            ' dialog.
            Me.Cursor = Cursors.Default

            Dim rpt As New ArrivalsProperty
            rpt.DataSource = ds.Tables(0)

            Dim dtmA As String = Format(dteStartDate.EditValue, "MMM dd, yyyy")
            Dim dtmB As String = Format(dteEndDate.EditValue, "MMM dd, yyyy")

            rpt.txtSubTitle.Text = "Arrivals from " & dtmA & " to " & dtmB
            rpt.txtMCName.Text = eUser.MCCompanyName
            rpt.ShowRibbonPreviewDialog()
            ' ShowRibbonPreviewDialog blocks until the preview closes, so the report is disposed
            ' only after the user is done with it.
            rpt.Dispose()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub dteStartDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dteStartDate.EditValueChanged
        ' For example, moving the start to the 10th while the end is the 8th raises the end's
        ' minimum to the 10th and moves the end to the 10th.
        dteEndDate.Properties.MinValue = CDate(dteStartDate.EditValue)
        If CDate(dteEndDate.EditValue) < CDate(dteStartDate.EditValue) Then
            dteEndDate.EditValue = CDate(dteStartDate.EditValue)
        End If
    End Sub
End Class
