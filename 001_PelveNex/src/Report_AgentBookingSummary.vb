' Builds an agent booking summary for a date range that defaults to the past month, fetches a
' DataSet from VS.Report_AgentBookingSummary, binds it to an AgentBookingSummary report and shows
' a ribbon preview.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils

Public Class Report_AgentBookingSummary


  Public Sub New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    StartDate = DateAdd(DateInterval.Month, -1, Date.Now.Date)
    EndDate = Date.Now.Date

  End Sub

  Public Overrides Sub GetReport(ByVal [Export] As Boolean)

    Try
      Dim ds As DataSet

      Cursor = Cursors.WaitCursor
      ds = VS.Report_AgentBookingSummary(Username, Password, UserID, General.ConvertDateKindToUnspecified(CDate(Me.dteStartDate.EditValue)), General.ConvertDateKindToUnspecified(CDate(Me.dteEndDate.EditValue)))
      Cursor = Cursors.Default

      Dim r As New AgentBookingSummary
      r.DataSource = ds
      r.txtSubTitle.Text = "Supersite Agent Bookings Placed from " & Format(Me.dteStartDate.EditValue, "d") & " to " & Format(Me.dteEndDate.EditValue, "d")
      r.txtMCName.Text = eUser.MCCompanyName
      r.ShowRibbonPreviewDialog()
      r.Dispose()

    Catch ex As Exception
      Cursor = Cursors.Default
      MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Try

  End Sub

End Class
