' A report form that shows cleans for bookings departing within a chosen date range, optionally
' filtered by cleaner. The range defaults to today through one month ahead. GetReport sends the
' dates and the cleaner lookup's value to VS with the user's credentials. It binds the returned
' DataSet to a DeparturesAndCleaningReport, titles it and previews it. The cleaner list loads
' lazily the first time its lookup opens.
Imports DevExpress.XtraEditors
Imports System.ComponentModel

Public Class DeparturesAndCleaning

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        StartDate = Date.Now.Date
        ' DateAdd clamps to the month's last day, so a start of 31 January gives an end of 28 or
        ' 29 February.
        EndDate = DateAdd(DateInterval.Month, 1, Date.Now.Date)
        lblStartDateTitle.Text = "Between"
        lblEndDateTitle.Text = "and"

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Overrides Sub GetReport(Export As Boolean)
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The cleaner filter takes whatever gleCleaner holds, and its list only exists after
            ' the popup has opened once.
            Dim data As DataSet = VS.Report_DeparturesAndCleans(General.Username, General.Password, General.UserID, ConvertDateKindToUnspecified(dteStartDate.EditValue), ConvertDateKindToUnspecified(dteEndDate.EditValue), gleCleaner.EditValue)
            Me.Cursor = Cursors.Default

            Dim r = New DeparturesAndCleaningReport
            r.DataSource = data
            r.lblTitle.Text = "Cleans for bookings departing between " & _
                dteStartDate.EditValue.date & " and " & _
                dteEndDate.EditValue.date & ". Print Date " & _
                Date.Now.Date


            r.ShowRibbonPreviewDialog()
            r.Dispose()


        Catch ex As Exception
            ' The wait cursor is reset here too, because a failed fetch skips the reset after the
            ' call.
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub
    Private Sub gleCleaner_QueryPopUp(ByVal sender As Object, ByVal e As CancelEventArgs) Handles gleCleaner.QueryPopUp
        GetCleaners()
    End Sub
    Sub GetCleaners()
        ' A Static local keeps its value between calls on this instance, and it is set only after
        ' a successful load, so a failure retries on the next popup.
        Static blnLoaded As Boolean
        If blnLoaded = False Then
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim DS As DataSet = VS.GetCleaners(General.Username, General.Password, General.UserID)
                Me.Cursor = Cursors.Default
                gleCleaner.Properties.DataSource = DS.Tables(0)
                blnLoaded = True
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error getting cleaners: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        End If
    End Sub

End Class
