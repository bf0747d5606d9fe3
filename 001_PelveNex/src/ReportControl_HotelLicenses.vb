' Lets the user pick a date range, fetches hotel license data for it through
' VS.Report_HotelLicenses, and shows the first returned table in a ribbon print preview. The
' constructor sets the range from today to one month ahead. The start-date handler keeps the end
' date from falling before the start. GetReport builds a contact block from eUser's fields for the
' report.
Imports DevExpress.XtraReports.UI

Public Class ReportControl_HotelLicenses
    Public Sub New()
        InitializeComponent()
        Me.dteEndDate.EditValue = DateAdd(DateInterval.Month, 1, Date.Now.Date)
        Me.dteStartDate.EditValue = Date.Today
    End Sub
    Private Sub btnView_Click(sender As System.Object, e As System.EventArgs) Handles btnView.Click
        GetReport()
    End Sub
    Public Sub GetReport()
        Try
            Cursor = Cursors.WaitCursor
            ' Both dates are converted with ConvertDateKindToUnspecified before the call. The
            ' cursor is reset here and again in the Catch, so a failure does not leave the wait
            ' cursor showing.
            Dim ds As DataSet = VS.Report_HotelLicenses(General.UserName, General.Password, General.UserID, General.ConvertDateKindToUnspecified(CDate(Me.dteStartDate.EditValue)), General.ConvertDateKindToUnspecified(CDate(Me.dteEndDate.EditValue)))
            Cursor = Cursors.Default
            Dim strGiverInfo As String = eUser.MCCompanyName & vbNewLine
            strGiverInfo &= eUser.Address1 & vbNewLine
            If eUser.Address2.Trim <> "" Then strGiverInfo &= eUser.Address2 & vbNewLine
            If eUser.City.Trim <> "" Then strGiverInfo &= eUser.City & vbNewLine
            ' State ends with two spaces, not a newline, so it shares a line with ZipCode.
            If eUser.State.Trim <> "" Then strGiverInfo &= eUser.State & "  "
            If eUser.ZipCode.Trim <> "" Then strGiverInfo &= eUser.ZipCode & vbNewLine
            strGiverInfo &= vbNewLine
            strGiverInfo &= "Telephone: " & eUser.Telephone & vbNewLine
            strGiverInfo &= "Email: " & eUser.Email
            Dim xtr As New HotelLicenseReport
            xtr.DataSource = ds.Tables(0)
            xtr.txtContactDetails.Text = strGiverInfo
            xtr.ShowRibbonPreviewDialog()
            xtr.Dispose()
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub dteStartDate_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles dteStartDate.EditValueChanged
        ' MinValue stops the picker from choosing an earlier end date, and the check below pulls
        ' an end date that is already earlier up to the start.
        Me.dteEndDate.Properties.MinValue = CDate(Me.dteStartDate.EditValue)
        If CDate(Me.dteEndDate.EditValue) < CDate(Me.dteStartDate.EditValue) Then
            Me.dteEndDate.EditValue = CDate(Me.dteStartDate.EditValue)
        End If
    End Sub
End Class
