''' <summary>
''' Lets the user pick an arrival date range and view a booking report for it; the start date
''' defaults to today and the end date to one month later. Clicking View runs GetReport, which
''' fetches a DataSet for the range, binds its first table to a BookingReport1, sets the subtitle
''' and company name, and shows a preview dialog.
''' </summary>
Public Class ReportControl_BookingReport1

#Region " Private Declarations "

#End Region

#Region " New() "
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dteEndDate.EditValue = DateAdd(DateInterval.Month, 1, Date.Now.Date)
        dteStartDate.EditValue = Date.Today
    End Sub
#End Region

#Region " Control Events "

    Private Sub btnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnView.Click
        GetReport()
    End Sub
#End Region

#Region " Private Procedures "
    Public Sub GetReport()
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim ds As DataSet =
                VS.Report_BookingReport1(Username, Password, _
                                         UserID, _
                                         General.ConvertDateKindToUnspecified(CDate(dteStartDate.EditValue)), _
                                         General.ConvertDateKindToUnspecified(CDate(dteEndDate.EditValue)))
            Me.Cursor = Cursors.Default
            Dim subTitle As String
            Using rpt As New BookingReport1
            With rpt

                ' Only the first table is used; a DataSet with no tables throws here, and the
                ' Catch shows the message.
                .DataSource = ds.Tables(0)

                Dim StartDate As String = Format(dteStartDate.EditValue, "MMM dd, yyyy")
                ' subTitle holds only the formatted end date, not the whole subtitle.
                subTitle = Format(dteEndDate.EditValue, "MMM dd, yyyy")
                .txtSubTitle.Text = "Arrivals from " & StartDate & " to " & subTitle
                .txtMCName.Text = eUser.MCCompanyName

                .ShowRibbonPreviewDialog()

            End With
            End Using
        Catch ex As Exception
            ' The cursor is reset here too, because an exception thrown by the fetch skips the
            ' reset after it.
            Me.Cursor = Cursors.Default
            Dim msg As String = "Error getting report: " & ex.Message
            MsgBoxDX(msg, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

    Private Sub dteStartDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dteStartDate.EditValueChanged
        ' MinValue stops the user picking an end date before the start date, and an end date
        ' already earlier is moved up, e.g. start Mar 10 with end Mar 5 makes the end Mar 10.
        dteEndDate.Properties.MinValue = CDate(dteStartDate.EditValue)
        If CDate(dteEndDate.EditValue) < CDate(dteStartDate.EditValue) Then
            dteEndDate.EditValue = CDate(dteStartDate.EditValue)
        End If
    End Sub
End Class
