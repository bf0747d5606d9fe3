''' <summary>
''' Shows the pool heat on/off schedule as a previewed report for a chosen date range, which
''' defaults to today through seven days ahead. GetReport fetches the data for the range and binds
''' its first table to a PoolHeatReport. Changing the start date keeps the end date from falling
''' before it.
''' </summary>
Public Class ReportControl_PoolHeatReport

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.dteEndDate.EditValue = DateAdd(DateInterval.Day, 7, Date.Now.Date)
        Me.dteStartDate.EditValue = Date.Today.Date
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        GetReport()
    End Sub

    Public Sub GetReport()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Both dates are converted with ConvertDateKindToUnspecified before being sent with
            ' the current user's credentials.
            Dim DS As DataSet = General.VS.Report_PoolHeatOnOff(General.Username, General.Password, General.UserID, General.ConvertDateKindToUnspecified(CDate(Me.dteStartDate.EditValue)), General.ConvertDateKindToUnspecified(CDate(Me.dteEndDate.EditValue)))

            ' The cursor is reset before the preview opens, and the Catch block resets it again on
            ' failure.
            Me.Cursor = Cursors.Default

            Dim rpt As New PoolHeatReport
            rpt.DataSource = DS.Tables(0)


            Dim SD = Format(Me.dteStartDate.EditValue, "MMM dd, yyyy")
            Dim ED = Format(Me.dteEndDate.EditValue, "MMM dd, yyyy")

            rpt.txtSubTitle.Text = "Pool Heat On/Off Schedule from " & SD & "  to " & ED
            rpt.txtMCName.Text = General.eUser.MCCompanyName
            rpt.ShowRibbonPreviewDialog()
            ' Disposal runs only after the preview dialog returns.
            rpt.Dispose()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub dteStartDate_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteStartDate.EditValueChanged
        Me.dteEndDate.Properties.MinValue = CDate(Me.dteStartDate.EditValue)
        ' For example, moving the start to the 20th while the end is the 15th moves the end to the
        ' 20th.
        If CDate(Me.dteEndDate.EditValue) < CDate(Me.dteStartDate.EditValue) Then
            Me.dteEndDate.EditValue = CDate(Me.dteStartDate.EditValue)
        End If
    End Sub
End Class
