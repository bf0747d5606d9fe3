' Builds a cleaning report for a chosen cleaner and departure date range, then shows it in a
' ribbon preview dialog. The cleaner lookup is filled on demand the first time its popup opens,
' through GetCleaners. GetReport sends the dates and the selected cleaner to
' VS.Report_CleaningReport2 and binds the returned DataSet to repCleaningReport2.
Imports DevExpress.XtraReports.UI

Public Class CleaningReport2

#Region "Subs and Functions"

    Public Overrides Sub GetReport(ByVal Export As Boolean)
        Try
            Me.Cursor = Cursors.WaitCursor

            ' If this call throws, the Catch block restores the default cursor.
            Dim ds As DataSet = VS.Report_CleaningReport2(Username, Password, UserID, General.ConvertDateKindToUnspecified(CDate(dteStartDate.EditValue)), _
                                                         General.ConvertDateKindToUnspecified( _
                                                         CDate(dteEndDate.EditValue)), CInt(gleCleaner.EditValue) _
                                                           )
            Me.Cursor = Cursors.Default

            Dim sEndDate As String

            Using report As New repCleaningReport2
            report.DataSource = ds

            Dim sStartDate As String = Format(dteStartDate.EditValue, "d")
            sEndDate = Format(dteEndDate.EditValue, "d")

            report.lblTitle.Text = "Cleaning Report. Departures Between " & sStartDate & " and " & sEndDate

            report.ShowRibbonPreviewDialog()
            End Using
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " + ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

#End Region

#Region " Lookup Events "

    Private Sub gleCleaner_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gleCleaner.QueryPopUp
        Try
            ' Runs each time the popup is about to open, but after one successful load GetCleaners
            ' returns at once.
            GetCleaners()
        Catch ex As Exception
            MsgBoxDX("Error getting cleaners: " + ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

#End Region

#Region " Get Data "

    Public Sub GetCleaners()
        ' A Static local keeps its value across calls for this instance. Loaded becomes True only
        ' after the data source is assigned, so a failed fetch is retried on the next popup.
        Static Loaded As Boolean = False
        If Loaded Then Exit Sub

        Dim ds As DataSet
        Me.Cursor = Cursors.WaitCursor
        Try
            ds = VS.GetCleaners(Username, Password, UserID)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        gleCleaner.Properties.DataSource = ds.Tables(0)
        Loaded = True
    End Sub

#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.StartDate = Date.Now.Date
        ' DateAdd clamps to the month's end, so 31 January gives the last day of February.
        Me.EndDate = DateAdd(DateInterval.Month, 1, Date.Now.Date)
    End Sub

End Class
