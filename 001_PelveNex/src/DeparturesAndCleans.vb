' Lets the user choose a departure date range, fetches the matching cleans data from the VS
' service and shows it as a printable report preview. The start picker's change handler keeps the
' end date on or after the start, and GetReport reads both pickers.
Imports DevExpress.XtraReports.UI

Public Class DeparturesAndCleans

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dteEndDate.EditValue = DateAdd(DateInterval.Month, 1, Date.Now.Date)
        dteStartDate.EditValue = Date.Today
        dteStartDate.Properties.MinValue = DateAdd(DateInterval.Month, -6, Date.Today)
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        GetReport()
    End Sub
    Public Sub GetReport()
        Try
            Dim DS As DataSet
            Me.Cursor = Cursors.WaitCursor
            DS = VS.Report_DeparturesAndCleans(Username, Password, UserID, ConvertDateKindToUnspecified(CDate(Me.dteStartDate.EditValue)), ConvertDateKindToUnspecified(CDate(Me.dteEndDate.EditValue)), 0)
            Me.Cursor = Cursors.Default
            Dim report As New DeparturesAndCleansReport()
            ' If no table comes back, this line throws and the Catch restores the cursor and
            ' reports it.
            report.DataSource = DS.Tables(0)
            report.lblTitle.Text = "Cleans for bookings departing between " & Me.dteStartDate.EditValue & " and " & Me.dteEndDate.EditValue & ". Print Date " & Date.Now.Date
            ' The preview is modal, so Dispose runs only after the user closes it.
            report.ShowRibbonPreviewDialog()
            report.Dispose()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub dteStartDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dteStartDate.EditValueChanged
        ' The range can never run backwards.
        Me.dteEndDate.Properties.MinValue = CDate(Me.dteStartDate.EditValue)
        If CDate(Me.dteEndDate.EditValue) < CDate(Me.dteStartDate.EditValue) Then
            Me.dteEndDate.EditValue = CDate(Me.dteStartDate.EditValue)
        End If
    End Sub
End Class
