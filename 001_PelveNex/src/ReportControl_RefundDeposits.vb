' Lets the user pick a start date, fetches refunds-due data from the service and shows it in a
' RefundsDue report preview; the View button and any outside caller both go through GetReport.
Imports DevExpress.XtraReports.UI

Public Class ReportControl_RefundDeposits

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        dteStartDate.Properties.MaxValue = Date.Today
        ' The start date cannot be later than today and defaults to one month back, so today 15
        ' March gives 15 February.
        dteStartDate.EditValue = DateAdd(DateInterval.Month, -1, Date.Today)

    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        GetReport()

    End Sub

    Public Sub GetReport()
        Try

            Cursor = Cursors.WaitCursor

            Dim dsReport As DataSet = vs.Report_RefundsDue(Username, Password, UserID, ConvertDateKindToUnspecified(dteStartDate.EditValue), ConvertDateKindToUnspecified(dteEndDate.EditValue))

            Cursor = Cursors.Default

            Dim rptLanding As New RefundsDue
            ' Only the first table of the returned DataSet is bound to the report.
            rptLanding.DataSource = dsReport.Tables(0)

            Dim RunDate As String = Format(dteStartDate.EditValue, "MMM dd, yyyy")
            rptLanding.txtSubTitle.Text = "Bookings that departed prior to " & RunDate & " with Deposit Refunds Outstanding"
            rptLanding.txtMCName.Text = eUser.MCCompanyName

            ' The preview dialog blocks until closed, so the report is disposed only after the
            ' user is done with it.
            rptLanding.ShowRibbonPreviewDialog()
            rptLanding.Dispose()

        Catch ex As Exception
            ' The cursor is reset here too, because a failure in the service call skips the
            ' earlier reset.
            Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message)
        End Try
    End Sub

    Private Sub dteStartDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dteStartDate.EditValueChanged

    End Sub
End Class
