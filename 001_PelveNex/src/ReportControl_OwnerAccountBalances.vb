' Fetches owner account balances via VS.GetOwnerAccountBalance and shows the first table in a
' DevExpress ribbon report preview when View is clicked; the date pickers only constrain each
' other.
Imports DevExpress.XtraReports.UI

Public Class ReportControl_OwnerAccountBalances

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dteEndDate.EditValue = DateAdd(DateInterval.Day, 7, Date.Now.Date)
        dteEndDate.Properties.MaxValue = DateAdd(DateInterval.Month, 2, Date.Today)

        dteStartDate.EditValue = Date.Today
        ' Start defaults to today, no earlier than three months back.
        dteStartDate.Properties.MinValue = DateAdd(DateInterval.Month, -3, Date.Today)
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        GetReport()
    End Sub

    Public Sub GetReport()

        Try
            Cursor = Cursors.WaitCursor
            Dim ds As DataSet = VS.GetOwnerAccountBalance(Username, Password, UserID, 0)
            Cursor = Cursors.Default
            Dim r As New OwnerAccountBalancesReport()
            r.DataSource = ds.Tables(0)
            r.txtSubTitle.Text = "Owner Account Balances as of " & Format(Date.Now.Date, "MMM dd, yyyy")
            r.txtMCName.Text = eUser.MCCompanyName
            ' The preview is modal, so Dispose runs after it closes.
            r.ShowRibbonPreviewDialog()
            r.Dispose()
        Catch ex As Exception
            ' Restored here as well, because the call may fail before the earlier reset.
            Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub dteStartDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dteStartDate.EditValueChanged
        ' Keeps end on or after start: moving start to 10 June while end is 5 June pulls end to 10
        ' June.
        dteEndDate.Properties.MinValue = CDate(dteStartDate.EditValue)
        If CDate(dteEndDate.EditValue) < CDate(dteStartDate.EditValue) Then
            dteEndDate.EditValue = CDate(dteStartDate.EditValue)
        End If
    End Sub
End Class
