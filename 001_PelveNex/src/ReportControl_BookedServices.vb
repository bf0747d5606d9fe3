''' <summary>
''' Shows a report of booked options for a chosen date range. The constructor defaults the range to
''' today through one month ahead, and the start-date handler keeps the end date no earlier than the
''' start. The View button runs GetReport, which fetches a DataSet from VS, binds its first table to
''' a BookedServicesReport, titles it with both dates and previews it.
''' </summary>
Public Class ReportControl_BookedServices

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dteEndDate.EditValue = DateAdd(DateInterval.Month, 1, Date.Now.Date)
        dteStartDate.EditValue = Date.Today()
    End Sub

    Private Sub btnView_Click(sender As Object, e As EventArgs) Handles btnView.Click
        GetReport()
    End Sub

    Sub GetReport()
        Try
            Cursor = Cursors.WaitCursor
            ' Both dates are converted to an unspecified kind before being passed in.
            Dim ds As DataSet = VS.Report_BookedAdditions(Username, Password, UserID, ConvertDateKindToUnspecified(dteStartDate.EditValue), ConvertDateKindToUnspecified(dteEndDate.EditValue), Nothing, False)
            Cursor = Cursors.Default
            Dim r As New BookedServicesReport
            r.DataSource = ds.Tables(0)
            Dim arrivalDate = Format(dteStartDate.EditValue, "MMM dd, yyyy")
            Dim dueDate = Format(dteEndDate.EditValue, "MMM dd, yyyy")
            r.txtSubTitle.Text = "Booked Options from " & arrivalDate & " to " & dueDate
            r.txtMCName.Text = eUser.MCCompanyName
            r.ShowRibbonPreviewDialog()
            r.Dispose()
        Catch ex As Exception
            ' The exception may skip the reset above, so the wait cursor is cleared here too.
            Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub dteStartDate_EditValueChanged(sender As Object, e As EventArgs) Handles dteStartDate.EditValueChanged
        dteEndDate.Properties.MinValue = dteStartDate.EditValue
        ' MinValue only limits new picks, so an end already earlier is pulled forward, e.g. moving
        ' start to Mar 10 with end Mar 5 makes end Mar 10.
        If CDate(dteEndDate.EditValue) < CDate(dteStartDate.EditValue) Then
            dteEndDate.EditValue = CDate(dteStartDate.EditValue)
        End If
    End Sub
End Class
