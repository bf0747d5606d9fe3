' Fetches payments-due data for the chosen dates and option, binds it to a PaymentsDue report and
' shows a preview.
Imports DevExpress.XtraReports.UI
Public Class ReportControl_PaymentsDue
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        dteEndDate.EditValue = Date.Now.Date
        ' Start date is fixed to today and hidden, so users pick only the end date.
        dteStartDate.EditValue = Date.Today
        dteStartDate.Visible = False
    End Sub
    Private Sub btnView_Click(sender As Object, e As EventArgs) Handles btnView.Click
        GetReport()
    End Sub
    Public Sub GetReport()
        Try
            Cursor = Cursors.WaitCursor
            Dim data As DataSet = VS.Report_PaymentsDue(Username, Password, UserID, ConvertDateKindToUnspecified(dteStartDate.EditValue), ConvertDateKindToUnspecified(dteEndDate.EditValue), ckIncludeBookingsWithNoPayment.Checked)
            Cursor = Cursors.Default
            Dim report As New PaymentsDue
            report.DataSource = data
            report.txtSubTitle.Text = "Bookings with Due / Overdue Payments"
            report.txtMCName.Text = eUser.MCCompanyName
            ' The preview dialog is modal, so the report is disposed only after it closes.
            report.ShowRibbonPreviewDialog()
            report.Dispose()
        Catch ex As Exception
            ' The normal reset is skipped when the fetch throws, so the cursor is restored here.
            Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message)
        End Try
    End Sub
End Class
