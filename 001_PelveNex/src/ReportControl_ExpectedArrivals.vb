''' <summary>
''' Lets the user choose a date range, then either shows a print preview of expected arrivals or
''' saves the same data to an Excel file. Both buttons call GetReport. It fetches a DataSet for the
''' range and links each arrival row to its extras rows. It then branches on the Export flag. When
''' the start date changes, the start-date handler moves the end date up if needed, so the end is
''' never earlier than the start.
''' </summary>
Public Class ReportControl_ExpectedArrivals

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dteEndDate.EditValue = DateAdd(DateInterval.Day, 7, Date.Now.Date)
        ' The start defaults to today and the end to seven days later: opened on the 10th, the
        ' range is the 10th to the 17th. The start can go back at most three months from today.
        dteStartDate.EditValue = Date.Today
        dteStartDate.Properties.MinValue = DateAdd(DateInterval.Month, -3, Date.Today)

    End Sub

    Private Sub btnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnView.Click
        GetReport(False)
    End Sub

    Public Sub GetReport(ByVal Export As Boolean)
        Try
            Cursor = Cursors.WaitCursor
            Dim ds As DataSet
            ds = VS.Report_ExpectedArrivals(Username, Password, UserID, ConvertDateKindToUnspecified(CDate(dteStartDate.EditValue)), ConvertDateKindToUnspecified(CDate(dteEndDate.EditValue)))
            Dim dr As DataRelation
            ' The relation ties each ExpectedArrivals ID to the Extras rows with a matching
            ' BookingID. If either table or column is missing, this throws and the Catch below
            ' handles it.
            dr = New DataRelation("Extras", ds.Tables("ExpectedArrivals").Columns("ID"), ds.Tables("Extras").Columns("BookingID"))
            ds.Relations.Add(dr)
            ' The cursor is reset before any dialog, so the wait cursor is gone while the user
            ' picks a file or reads the preview.
            Cursor = Cursors.Default
            If Export Then
                Dim SaveFileDialog As New System.Windows.Forms.SaveFileDialog
                SaveFileDialog.DefaultExt = "xls"
                SaveFileDialog.Title = "Excel Export"
                SaveFileDialog.Filter = "Excel (*.xls)|*.xls"
                If SaveFileDialog.ShowDialog() = DialogResult.OK Then
                    Dim FilePath As String
                    FilePath = SaveFileDialog.FileName
                    ' Only the first table is exported, so the Excel file holds neither the extras
                    ' rows nor the relation.
                    GridExport.DataSource = ds.Tables(0)
                    Dim options As New DevExpress.XtraPrinting.XlsExportOptions
                    ' Text mode writes each cell's displayed text rather than its typed value.
                    options.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Text
                    GridExport.ExportToXls(FilePath, options)
                    Try
                        Process.Start(FilePath)
                    Catch Ex As Exception
                        'what happens here only if there isn't a default application to open the file.
                        MsgBoxDX("File created, but unable to find a default application to open it with", "Export", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End Try
                End If
            Else
                Dim r As New ExpectedArrivals
                r.DataSource = ds
                Dim sDate1 As String
                ' The subtitle shows each date as an abbreviated month name, a two-digit day and a
                ' four-digit year.
                sDate1 = Format(dteStartDate.EditValue, "MMM dd, yyyy")
                Dim sDate2 As String
                sDate2 = Format(dteEndDate.EditValue, "MMM dd, yyyy")
                r.txtSubTitle.Text = "Arrivals from " & sDate1 & " to " & sDate2
                r.txtMCName.Text = eUser.MCCompanyName
                ' One checkbox drives all the charge labels and totals, so they are shown or
                ' hidden together.
                r.lblCharges.Visible = ckShowCharges.Checked
                r.lblCharged.Visible = ckShowCharges.Checked
                r.txtCharged.Visible = ckShowCharges.Checked
                r.lblPaid.Visible = ckShowCharges.Checked
                r.txtPaid.Visible = ckShowCharges.Checked
                r.lblDue.Visible = ckShowCharges.Checked
                r.txtDue.Visible = ckShowCharges.Checked
                ' The preview is modal, so Dispose runs only after the user closes it.
                r.ShowRibbonPreviewDialog()
                r.Dispose()
            End If
        Catch Ex As Exception
            ' Any failure, including in the fetch, resets the cursor and shows the error message
            ' instead of passing the exception on.
            Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " & Ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub dteStartDate_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteStartDate.EditValueChanged
        ' Raising the end date's minimum and pulling the end date up keeps the range in order. For
        ' example, moving the start to the 20th while the end is the 17th sets the end to the
        ' 20th.
        dteEndDate.Properties.MinValue = CDate(dteStartDate.EditValue)
        If CDate(dteEndDate.EditValue) < CDate(dteStartDate.EditValue) Then
            dteEndDate.EditValue = CDate(dteStartDate.EditValue)
        End If
    End Sub


    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ' Export and View share GetReport and differ only in the flag passed.
        GetReport(True)
    End Sub
End Class
