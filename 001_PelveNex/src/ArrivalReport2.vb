''' <summary>
''' Fetches arrival data for the chosen date range through VS.Report_ArrivalReport2, binds it to a
''' repArrivalReport2 layout with a subtitle naming the range, and shows a ribbon preview.
''' </summary>
Public Class ArrivalReport2

    Public Sub New()

        InitializeComponent()
        ' Defaults the range to the past month ending today; DateAdd clamps to month ends, so 31
        ' March gives 28 or 29 February.
        StartDate = DateAdd(DateInterval.Month, -1, Now.Date)
        EndDate = Now.Date
    End Sub

    Public Overrides Sub GetReport(ByVal Export As Boolean)


        Try
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            Dim ds As DataSet = VS.Report_ArrivalReport2(Username, Password, UserID, ConvertDateKindToUnspecified(dteStartDate.EditValue), ConvertDateKindToUnspecified(dteEndDate.EditValue))

            ' Reset once data arrives, so the wait cursor does not linger while the preview is
            ' shown.
            Cursor = System.Windows.Forms.Cursors.Default
            Dim rep As New repArrivalReport2
            rep.DataSource = ds
            Dim str As String = Format(dteStartDate.EditValue, "d")
            Dim str2 As String = Format(dteEndDate.EditValue, "d")
            rep.txtSubTitle.Text = "Arrivals Between " & str & " and " & str2
            rep.txtMCName.Text = eUser.MCCompanyName
            rep.ShowRibbonPreviewDialog()
            rep.Dispose()

        Catch ex As Exception
            ' Any failure in fetching or previewing restores the cursor and shows the message
            ' instead of propagating.
            Cursor = System.Windows.Forms.Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

End Class
