' A panel that lists cleaning jobs for a chosen date range and cleaner, lets the user edit them,
' and saves only the changed rows back through VS. GetCleans reloads the cleans, cleaners and
' clean types and rebinds the grids. SaveCleans is called both on its own and straight after a
' double-click toggles a row's ScheduledWithCleaner flag. dsCleans is shared by loading, saving,
' printing and the booking and audit look-ups, which all read the current row through BSCleans.
' The cleaning report can use either the built-in layout or a .repx file the user picks, whose
' path is kept in My.Settings.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns

Public Class PanelCleaningSchedule
    Dim dsCleans As New DataSet
    Dim dsCleaners As New DataSet
    Dim dsCleanTypes As New DataSet
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ShowPleaseWait("Loading ...")
        SetInitialDates()
        LayoutControl1.Dock = DockStyle.Fill
        ' The change-tracking button is enabled only for users with auditing switched on.
        If eUser.EnableAuditing Then
            btnTrackChanges.Enabled = True
        Else
            btnTrackChanges.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Each call replaces dsCleans with a new DataSet, so edits not yet saved through SaveCleans
    ''' are dropped.
    ''' </summary>
    Public Sub GetCleans()
        ShowPleaseWait("Loading ...")
        frmCylavio.SaveAllSettings()
        Cursor = Cursors.WaitCursor
        Status("Getting Cleans")
        dsCleans = VS.GetCleans(Username, Password, UserID, dteStart.EditValue, dteEnd.EditValue, cmbCleaner.EditValue, 0, False)
        Status("Getting Cleaners")
        dsCleaners = VS.GetCleaners(Username, Password, UserID)


        dsCleanTypes = VS.GetCleanTypes()
        GridLookupCleanTypes.DataSource = dsCleanTypes.Tables(0)


        ' The cleaner combo is bound to a copy, so the combo and GridCleaners work on separate
        ' DataTable instances.
        Dim dtCleaners As DataTable = dsCleaners.Tables("Cleaners").Copy
        cmbCleaner.Properties.DataSource = dtCleaners
        GridCleaners.DataSource = dsCleaners.Tables("Cleaners")
        Status("Cleans Loaded")
        ' Both branches bind the same table; when the split view is open, its second pane is
        ' hidden during the rebind and shown again afterwards.
        If GridSplitContainer1.IsSplitViewVisible Then

            GridSplitContainer1.HideSplitView()
            BSCleans.DataSource = dsCleans.Tables("Cleans")
            GridCleaningSchedule.DataSource = BSCleans
            GridSplitContainer1.ShowSplitView()
        Else
            BSCleans.DataSource = dsCleans.Tables("Cleans")
            GridCleaningSchedule.DataSource = BSCleans
        End If

        Cursor = Cursors.Default
        HidePleaseWait()
    End Sub

    ''' <summary>
    ''' Does nothing in demo mode, and makes no server call when there are no changes.
    ''' </summary>
    Public Sub SaveCleans()
        If DemoMode Then Return
        ' Commits the row being edited into the table first; otherwise HasChanges would miss it.
        BSCleans.EndEdit()
        If dsCleans.HasChanges Then
            Status("Saving Cleaning Schedule")
            Cursor = Cursors.WaitCursor

            ' Only added, changed and deleted rows are sent, not the whole schedule.
            Dim MyChanges As DataSet = dsCleans.GetChanges
            Dim ErrMsg As String
            ErrMsg = VS.SaveCleans(Username, Password, UserID, eUser.AccessControl.UserID, MyChanges)
            ' An empty message means success. On failure the row states are kept, so the same
            ' changes are sent again by the next save.
            If ErrMsg <> "" Then
                Cursor = Cursors.Default
                MsgBoxDX("Error updating cleaning details: " & ErrMsg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' Marks every row unchanged so the next save does not resend these edits.
                dsCleans.AcceptChanges()
            End If
            Status("")
            Cursor = Cursors.Default
        End If


    End Sub

    Public Sub SetInitialDates()
        dteStart.EditValue = Date.Today
        ' Date.Now keeps the current time of day. DateAdd clamps to the month's end, so 31 January
        ' gives 28 or 29 February.
        dteEnd.EditValue = DateAdd(DateInterval.Month, 1, Date.Now)
    End Sub
    Private Sub RefreshDates(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDates.Click
        GetCleans()
    End Sub

    Private Sub GridCleaningSchedule_Click(sender As Object, e As EventArgs) Handles GridCleaningSchedule.Click

    End Sub
    Public Sub SelectCustomizedReport()
        ' Open file dialog to allow user to select a custom report file
    
        Dim d = New OpenFileDialog()
        d.Filter = "Report files (*.repx)|*.repx"
        d.DefaultExt = "repx"
        d.CheckFileExists = True
        d.Title = "Select Report file (or none to revert to default)"
        ' The dialog result is not checked, so whatever FileName holds after the dialog closes is
        ' stored. PrintCleaningReport falls back to the standard report when that path is blank or
        ' the file no longer exists.
        Dim res = d.ShowDialog
        Dim f = d.FileName
        txtCustomCleaningReport.Text = f
        My.Settings.CustomCleaningReport = f
        Return
    End Sub
    ''' <summary>
    ''' Prints the cleaning report for the dates and cleaner chosen on the panel. Custom uses the
    ''' .repx layout stored in the CustomCleaningReport setting; with no file chosen, or the file
    ''' gone, the standard cleaning report is shown instead.
    ''' </summary>
    Public Sub PrintCleaningReport(ByVal Custom As Boolean)
        Try
            Cursor = Cursors.WaitCursor
            ' A cleaner value that is not numeric, such as no selection, is sent as 0.
            Dim CleanerID As Integer = If(IsNumeric(cmbCleaner.EditValue), CInt(cmbCleaner.EditValue), 0)
            Dim ds As DataSet = VS.Report_CleaningReport2(Username, Password, UserID, General.ConvertDateKindToUnspecified(CDate(dteStart.EditValue)), _
                                                         General.ConvertDateKindToUnspecified(CDate(dteEnd.EditValue)), CleanerID)
            Cursor = Cursors.Default

            Dim LayoutFile As String = My.Settings.CustomCleaningReport
            If Custom AndAlso LayoutFile <> "" AndAlso System.IO.File.Exists(LayoutFile) Then
                Dim report As New DevExpress.XtraReports.UI.XtraReport
                report.LoadLayout(LayoutFile)
                report.DataSource = ds
                DevExpress.XtraReports.UI.XtraReportExtensions.ShowRibbonPreviewDialog(report)
                ' The preview dialog is modal, so the report is disposed only once the user closes
                ' it.
                report.Dispose()
            Else
                Dim report As New repCleaningReport2
                report.DataSource = ds
                report.lblTitle.Text = "Cleaning Report. Departures Between " & Format(dteStart.EditValue, "d") & " and " & Format(dteEnd.EditValue, "d")
                report.ShowRibbonPreviewDialog()
                report.Dispose()
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error getting report: " + ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    Private Sub btnCustomReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomReport.Click
        PrintCleaningReport(True)
    End Sub

    Private Sub btnPrintCleaningReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintCleaningReport.Click
        PrintCleaningReport(False)
    End Sub
    
    Private Sub btnPrintSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintSchedule.Click
        Cursor = Cursors.WaitCursor

        ' Prints the grid as currently shown, with its filters, sorting and columns.
        GridCleaningSchedule.ShowPrintPreview()
        Cursor = Cursors.Default
    End Sub

    Private Sub btnSelectReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectReport.Click
        SelectCustomizedReport()
    End Sub

    Private Sub cmbCleaner_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCleaner.EditValueChanged
        ' Reloads only when a cleaner above 0 is chosen, the user, owner and property IDs are all
        ' set, and the application is not still loading.
        If PropertyID > 0 And UserID > 0 And OwnerUserID > 0 And cmbCleaner.EditValue > 0 And Not ApplicationLoading Then
            GetCleans()
        End If
    End Sub

    Public Sub GotoClean(ByVal CleanID As Integer)

        ' Moves the current row, and with it the grid's focused row, to the row whose CleanID
        ' matches.
        BSCleans.Position = BSCleans.Find("CleanID", CleanID)
        
    End Sub

    Private Sub GridViewCleaningSchedule_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridViewCleaningSchedule.CustomDrawCell
        Try


            ' Only the NextBookingCategory cell is recoloured. Color and TextColor hold packed
            ' ARGB integers, so -65536 (0xFFFF0000) gives opaque red.
            If e.Column.FieldName = "NextBookingCategory" Then
                Dim bcol As Integer = GridViewCleaningSchedule.GetRowCellValue(e.RowHandle, "Color")
                e.Appearance.BackColor = Color.FromArgb(bcol)
                e.Appearance.BackColor2 = Color.White
                Dim fcol As Integer = GridViewCleaningSchedule.GetRowCellValue(e.RowHandle, "TextColor")
                e.Appearance.ForeColor = Color.FromArgb(fcol)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridViewCleaningSchedule_DoubleClick(sender As Object, e As EventArgs) Handles GridViewCleaningSchedule.DoubleClick
        If BSCleans.Position >= 0 Then
            ' BeginUpdate and EndUpdate hold off repainting until the toggle and the save have
            ' both finished.
            GridViewCleaningSchedule.BeginUpdate()
            BSCleans.Current("ScheduledWithCleaner") = Not BSCleans.Current("ScheduledWithCleaner")
            ' The save sends the flag together with any edits not yet sent.
            SaveCleans()
            GridViewCleaningSchedule.EndUpdate()
        End If
    End Sub

    Private Sub popupCleanChanges_Popup(sender As Object, e As EventArgs) Handles popupCleanChanges.Popup
        Try
            Cursor = Cursors.WaitCursor

            ' Loads the audit trail for the current row's CleanID. With no current row, the
            ' exception is caught below and shown to the user.
            Dim dsAudit As DataSet = VS.GetCleansAudit(Username, Password, UserID, 0, 0, Date.Now, Date.Now, 0, True, True, True, BSCleans.Current("CleanID"), 0)
            GridCleans.DataSource = dsAudit.Tables(0)
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnGotoBooking_Click(sender As Object, e As EventArgs) Handles btnGotoBooking.Click
        If BSCleans.Position >= 0 Then
            ' The booking and property IDs come from the clean selected in the grid.
            Dim BID As Integer = BSCleans.Current("BookingID")
            Dim PID As Integer = BSCleans.Current("PropertyID")
            GotoBooking(PID, BID)
        End If
        
    End Sub

    Public Sub GotoBooking(ByVal PID As Integer, ByVal BID As Integer)

        ' When access control is on, users without BM_TMA are returned without any navigation.
        If eUser.AccessControl.EnableAccessControl And Not eUser.AccessControl.BM_TMA Then
            Return
        End If
        CreateBookingsControls()
        ' The property is set before GetBookings, so the bookings panel loads that property's
        ' bookings. The panel is then shown and the booking selected within it.
        frmCylavio.PL.EditValue = PID
        Cursor = Cursors.WaitCursor
        pnlBookings.GetBookings(True)
        frmCylavio.ShowPanel(pnlBookings)
        pnlBookings.GotoBooking(BID)
        InfoScreen("infoBookings")
        Cursor = Cursors.Default


    End Sub
End Class
