''' <summary>
''' Collects a date range and a booked-date flag, fetches a summary data set for them, and then
''' either shows it in a report preview or writes it to an Excel file. Both buttons go through
''' GetReport, and the two paths part only after the data is fetched. The start-date handler keeps
''' the end date from falling before the start date.
''' </summary>
Public Class ReportControl_BookingsAndPayments

    Public Sub New()
        InitializeComponent()
        ' The default range runs one month from today. Started on 15 March, it covers 15 March to
        ' 15 April. The end date is set first, so the start-date handler, which compares the two
        ' dates, already finds an end value.
        dteEndDate.EditValue = DateAdd(DateInterval.Month, 1, Date.Now.Date)
        dteStartDate.EditValue = Date.Today

    End Sub

    Private Sub btnView_Click(sender As Object, e As EventArgs) Handles btnView.Click
        GetReport(False)
    End Sub

    Public Sub GetReport(Export As Boolean)
        Try
            Cursor = Cursors.WaitCursor

            Dim ds As DataSet
            ' The checkbox value is passed to the fetch here, and it also chooses the sort order
            ' and subtitle further down.
            ds = VS.Report_BookingsPaymentsSummary(Username, Password, UserID, ConvertDateKindToUnspecified(CDate(dteStartDate.EditValue)), ConvertDateKindToUnspecified(CDate(dteEndDate.EditValue)), ckFilterOnBookedDates.Checked)

            ' The cursor is reset before the save dialog or preview, because both wait on the
            ' user.
            Cursor = Cursors.Default

            If Export Then

                Dim sfd As New SaveFileDialog
                sfd.DefaultExt = "xls"
                sfd.Title = "Excel Export"
                sfd.Filter = "Excel (*.xls)|*.xls"
                If sfd.ShowDialog = DialogResult.OK Then
                    Dim sFile As String
                    sFile = sfd.FileName

                    GridExport.DataSource = ds.Tables(0)

                    Dim xlOptions As New DevExpress.XtraPrinting.XlsExportOptions
                    ' Text mode writes each cell as text.
                    xlOptions.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Text
                    GridExport.ExportToXls(sFile, xlOptions)

                    Try
                        ' If no program can open the file, the file is still kept and only a
                        ' notice is shown.
                        System.Diagnostics.Process.Start(sFile)
                    Catch ex As Exception
                        MsgBoxDX("File created, but unable to find a default application to open it with", "Export", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End Try

                End If

            Else
                Dim R As New BookingsAndPayments
                R.DataSource = ds.Tables(0)

                Dim sDateStart As String
                sDateStart = Format(dteStartDate.EditValue, "MMM dd, yyyy")

                Dim sDateEnd As String
                sDateEnd = Format(dteEndDate.EditValue, "MMM dd, yyyy")

                R.txtSubTitle.Text = "Booking / Payment Summary for Arrivals between " & sDateStart & " and " & sDateEnd & ". Sorted by Property Name, Arrival Date."
                R.txtMCName.Text = eUser.MCCompanyName

                If ckFilterOnBookedDates.Checked Then
                    'change the sort order
                    R.Detail.SortFields.Clear()
                    ' Any existing detail sort is cleared, so booked-date reports sort only by
                    ' DateAdded.
                    R.Detail.SortFields.Add(New DevExpress.XtraReports.UI.GroupField("DateAdded"))
                    R.txtSubTitle.Text = "Booking / Payment Summary for Bookings made between " & sDateStart & " and " & sDateEnd & ". Sorted by Date Booked."

                End If


                R.ShowRibbonPreviewDialog()
                R.Dispose()

            End If

        Catch ex As Exception
            ' This handler also catches failures before the reset above, so it resets the cursor
            ' again.
            Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub dteStartDate_EditValueChanged(sender As Object, e As EventArgs) Handles dteStartDate.EditValueChanged
        ' Picking a later start pulls the end date up to it. A start of 10 May with an end of 5
        ' May makes the end 10 May.
        dteEndDate.Properties.MinValue = CDate(dteStartDate.EditValue)
        If CDate(dteEndDate.EditValue) < CDate(dteStartDate.EditValue) Then
            dteEndDate.EditValue = CDate(dteStartDate.EditValue)
        End If
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        GetReport(True)
    End Sub
End Class
