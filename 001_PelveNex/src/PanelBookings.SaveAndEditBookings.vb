' Loads, edits and saves the bookings panel's data: bookings, party members, cleans and booked
' options, each sent to the `VS` service as changed rows only. Every save method treats an empty
' error string as success and then calls `AcceptChanges`, so the next save sends only newer edits;
' on failure the pending changes stay in place and are retried on a later save. `SaveBookings` is
' the full save path and calls the other three savers in turn, while hiding the panel, switching
' tabs and printing trigger partial or full saves. Grid event handlers validate date overlaps
' through `DatesClash`, format money and category cells, and keep party-size and member counts
' current.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI

Partial Public Class PanelBookings
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Calculates the number of nights between the currently selected arrival and departure date
    ''' </summary>
    Public Sub CalcNights()
        ' Any failure, such as a null date on the current row, is swallowed and leaves the label
        ' unchanged.
        Try
            If BSBookings.Position < 0 Then Exit Sub

            Dim DateFrom As Date = BSBookings.Current("DateFrom")
            Dim DateTo As Date = BSBookings.Current("DateTo")
            Dim Nights As Integer

            ' Comparing only the `.Date` parts ignores times, so arriving on day 10 at 14:00 and
            ' leaving on day 17 at 10:00 gives 7 nights.
            Nights = DateDiff(DateInterval.Day, DateFrom.Date, DateTo.Date) 'nights = number of days between from and to
            lblNights.Text = Nights & " nights"
        Catch ex As Exception
            'ignore any errors - not too important if the nights status text doesn't appear
        End Try
    End Sub

    ''' <summary>
    ''' Records whether each group row is expanded, keyed by its row handle. Group rows have
    ''' negative handles, so the walk starts at -1 and counts down until the handle is no longer
    ''' valid.
    ''' </summary>
    Public Sub SaveExpandedState()
        Try
            GroupExpandedState.Clear()
            Dim IsExpanded As Boolean
            Dim rowHandle As Integer = -1
            ' If the grid is not grouped, handle -1 is invalid at once and the dictionary stays
            ' empty.
            While (GridView1.IsValidRowHandle(rowHandle))
                IsExpanded = GridView1.GetRowExpanded(rowHandle)

                GroupExpandedState.Add(rowHandle, IsExpanded)
                rowHandle -= 1
            End While
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Reapplies the states saved by `SaveExpandedState`, which only works if the grouping, and
    ''' therefore the group row handles, are unchanged in between.
    ''' </summary>
    Public Sub RestoreExpandedState()
        Try
            ' `BeginUpdate` batches the expand and collapse calls into one repaint, and
            ' `EndUpdate` ends the batch.
            GridView1.BeginUpdate()

            For Each entry As KeyValuePair(Of Integer, Boolean) In GroupExpandedState
                GridView1.SetRowExpanded(entry.Key, entry.Value)
            Next
            GridView1.EndUpdate()
        Finally

        End Try


    End Sub
    ''' <summary>
    ''' Saves booking data, party members, cleans and booked options
    ''' </summary>
    Public Sub SaveBookings()
        ' Demo mode sends nothing to the server, so local edits stay pending.
        If DemoMode Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        'Update the booking dataset with the user's new changes
        BSBookings.EndEdit()
 
        'Save bookings
        If dsBookings.HasChanges Then
            Status("Saving Bookings")
            ' Only added, modified and deleted rows are sent, not the whole table.
            Dim ds As DataSet = dsBookings.GetChanges
            Dim errmsg As String = VS.SaveBookings(ds, PropertyID, UserID, OwnerUserID, eUser.AccessControl.UserID, Username, Password)
            If errmsg = "" Then
                ' The expanded or collapsed state of the groups is saved before `AcceptChanges`
                ' and restored after it, so committing the rows does not change what the user had
                ' open.
                SaveExpandedState()
                dsBookings.AcceptChanges()
                RestoreExpandedState()
            Else
                MsgBox("Error saving bookings: " & errmsg)
            End If
        End If

        'Save any changes to Party Members to the server
        bsPartyMembers.EndEdit()
        ' Party members, cleans and booked options are saved even when the booking save above
        ' failed.
        SavePartyMembers()

        'Save cleans
        BSCleans.EndEdit()
        SaveCleans()

        'Save booked options
        SaveBookedOptions()

        ' This clears the status text that was shown while saving.
        Status("")
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Saves all cleans in the datasource to the server
    ''' </summary>
    Public Sub SaveCleans()
        If DemoMode Then Exit Sub
        ' `HasChanges` is false when nothing was edited since the last load or save, so no server
        ' call is made then.
        If dsCleans.HasChanges Then
            Status("Saving Booking Cleans")
            Me.Cursor = Cursors.WaitCursor
            Dim errmsg As String
            errmsg = VS.SaveCleans(Username, Password, UserID, eUser.AccessControl.UserID, dsCleans.GetChanges)
            If errmsg = "" Then
                dsCleans.AcceptChanges()
            Else
                ' The cursor is reset before the message box, so the user does not see a wait
                ' cursor while reading the error.
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error saving cleans: " & errmsg, "Error saving cleans", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Saves any changes to Party Members to the server
    ''' </summary>
    Public Sub SavePartyMembers()
        ' This is also called straight after a member is added and when the panel is hidden, so it
        ' commits any open grid edit itself.
        If DemoMode Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        bsPartyMembers.EndEdit()

        'Save any changes to Party Members
        If dsPartyMembers.HasChanges Then
            Dim errmsg As String = VS.SavePartyMembers(Username, Password, OwnerUserID, dsPartyMembers.GetChanges, PropertyID)
            If errmsg = "" Then
                dsPartyMembers.AcceptChanges()
                ' The member count is refreshed only after the server has accepted the changes.
                CountMembers()
            Else
                MsgBox("Error saving Party Members: " & errmsg)
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Saves any changes to booked options to the server
    ''' </summary>
    Public Sub SaveBookedOptions()
        ' This commits any open edit before the demo-mode check, unlike the other save methods, so
        ' the dataset holds the edit even in demo mode.
        BSBookedOptions.EndEdit()

        If DemoMode Then Exit Sub

        If sBookedOptions.ds.HasChanges Then
            ' Exceptions from the service call are caught here and reported like a returned error
            ' message, and the changes stay pending.
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim errmsg As String = VS.SaveBookedQuoteAdditionsForBookingDS(Username, Password, UserID, PropertyID, sBookedOptions.ds.GetChanges)
                Me.Cursor = Cursors.Default
                If errmsg = "" Then
                    sBookedOptions.ds.AcceptChanges()
                Else
                    MsgBoxDX("Error saving Booked options: " & errmsg, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error saving Booked options: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub
    Private Sub PanelBookings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When the setting hides cancelled bookings, the binding filter keeps only rows where
        ' `cancelled` is 0. The two navigation icons swap between the two branches, so each
        ' reflects the current choice.
        If My.Settings.ShowCancelled = False Then
            pnlBookings.BSBookings.Filter = "cancelled=0"


            frmCylavio.navHideCancelled.SmallImage = My.Resources.navHideCancelledBookings16
            frmCylavio.navShowCancelled.SmallImage = My.Resources.navShowCancelledBookings16
        Else
            frmCylavio.navHideCancelled.SmallImage = My.Resources.navShowCancelledBookings16
            frmCylavio.navShowCancelled.SmallImage = My.Resources.navHideCancelledBookings16
        End If
        ' This replaces the PoolHeat column's default editor with a check box drawn with custom
        ' pictures.
        Dim RepCheck As RepositoryItemCheckEdit = TryCast(Me.GridControl1.RepositoryItems.Add("CheckEdit"), RepositoryItemCheckEdit)
        RepCheck.PictureChecked = My.Resources.navPool16
        RepCheck.PictureUnchecked = My.Resources.navBlank16
        RepCheck.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        ' -1 and 0 match the integers stored for true and false, since -1 is what VB gives for
        ' `CInt(True)`. A cell holding any other value matches neither picture.
        RepCheck.ValueChecked = -1
        RepCheck.ValueUnchecked = 0
        Me.GridView1.Columns("PoolHeat").ColumnEdit = RepCheck
    End Sub
    ''' <summary>
    ''' The full `SaveBookings` is not called here, so pending edits to the bookings table itself
    ''' remain until another save runs.
    ''' </summary>
    Private Sub PanelBookings_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        'Save all data when the bookings panel is hidden
        If Not Me.Visible And dsBookings.Tables.Count > 0 Then
            SavePartyMembers()
            SaveCleans()
            SaveBookedOptions()
        End If
    End Sub
    Private Sub btnDeletePartyMember_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletePartyMember.Click
        'Delete the currenty selected party member
        If bsPartyMembers.Position >= 0 Then
            If MsgBoxDX("Are you sure you would like to delete party member '" & bsPartyMembers.Current("GuestName") & "'?", "Delete party member", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Removing the row marks it deleted in the dataset, and the server deletion
                ' happens on the next `SavePartyMembers`.
                bsPartyMembers.RemoveCurrent()

            End If
        End If

        ' This runs whether or not the user confirmed the deletion.
        CountMembers()
    End Sub
    Private Sub btnAddPartyMember_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPartyMember.Click
        'Add a party member
        If DemoMode Then Exit Sub

        If BSBookings.Position < 0 Then Exit Sub

        ' The row is prepared before the prompt but only added to the table when a name is
        ' entered. Cancelling the input box returns an empty string, which leaves the table
        ' untouched.
        Dim drPartyMember As DataRow = dsPartyMembers.Tables(0).NewRow
        drPartyMember("PropertyID") = PropertyID
        drPartyMember("BookingID") = BSBookings.Current("ID")
        drPartyMember("OwnerUserID") = OwnerUserID

        Dim strNewPartyMember As String = InputBox("Enter the guest name to add", "Add Guest")

        If strNewPartyMember <> "" Then
            ' The name is cut to its first 30 characters, so a 40-character entry keeps only 30.
            drPartyMember("GuestName") = Strings.Left(strNewPartyMember, 30)
            dsPartyMembers.Tables(0).Rows.Add(drPartyMember)

            ' The new member is saved at once and then reloaded through `LoadPartyMembers`.
            SavePartyMembers()
            LoadPartyMembers()
        End If

        'Update the count of party members
        CountMembers()
    End Sub
    Private Sub GridViewPartyMembers_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewPartyMembers.CellValueChanged
        ' `EndEdit` commits the changed cell to the dataset so that `CountMembers` sees the new
        ' value.
        bsPartyMembers.EndEdit()
        CountMembers()
    End Sub
    Private Sub GridViewPartyMembers_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewPartyMembers.CustomColumnDisplayText
        Try
            If e.Column.FieldName = "GuestAge" Then
                ' An age of 0 is shown as a blank cell. Any exception from this comparison is
                ' ignored and the cell keeps its default text.
                If e.Value = "0" Then e.DisplayText = ""
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnDeleteBooking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteBooking.Click
        'Delete current booking
        Call CancelBooking()

    End Sub
    Private Sub btnAddBooking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddBooking.Click
        'Add a new booking
        AddBooking()
    End Sub
    ''' <summary>
    ''' Opens the add-booking pane in place of the bottom menu bar and fills in default dates.
    ''' </summary>
    Public Sub AddBooking()
        'Add a new booking
        pnlBottomMenuBar.Visible = False
        AddBooking1.Visible = True
        AddBooking1.PropID = PropertyID
        If BSBookings.Position >= 0 Then
            ' The new arrival defaults to the selected booking's departure, so consecutive
            ' bookings chain. For example, a current booking ending on day 20 gives an arrival of
            ' day 20 and a departure of day 27.
            AddBooking1.dtArrive.EditValue = BSBookings.Current("DateTo") 'set booking start to date of previous booking
        Else
            ' With no selected row, arrival is one calendar month from today.
            AddBooking1.dtArrive.EditValue = DateAdd(DateInterval.Month, 1, Date.Now.Date).Date 'Set default date as one month in the future
        End If
        AddBooking1.dtDepart.EditValue = DateAdd(DateInterval.Day, 7, AddBooking1.dtArrive.EditValue).Date 'set departure to exactly 1 week later
    End Sub
    ''' <summary>
    ''' Returns true as soon as one non-cancelled booking overlaps the given range. When
    ''' `NewBooking` is false, the current row's ID is excluded so that an edited booking is not
    ''' compared with itself.
    ''' </summary>
    Public Function DatesClash(ByVal TestDF As Date, ByVal TestDT As Date, ByVal NewBooking As Boolean) As Boolean
        'Returns true if dates given are already booked
        Dim CurBookingID As Integer = 0
        ' A new booking keeps `CurBookingID` at 0, so no existing row is excluded unless a row
        ' itself has ID 0.
        If NewBooking = False And BSBookings.Position >= 0 Then
            CurBookingID = BSBookings.Current("ID")

        End If
        'Check any non-cancelled bookings (excl current booking) if it clashes with DF and DT
        Dim r As DataRow
        For Each r In dsBookings.Tables("Bookings").Rows
            If CurBookingID <> r("ID") And r("Cancelled") = 0 Then

                Dim DF, DT As Date
                DF = r("DateFrom")
                DT = r("DateTo")

                ' The overlap rule itself comes from `DateClash` with the `Booking` band type.
                If DateClash(DF, DT, TestDF, TestDT, enumDateBandType.Booking) Then
                    Return True
                End If
            End If
        Next

        Return False
    End Function
    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        Try
            ' The three money columns show "-" for rows whose `OwnerBooking` is 0, unless
            ' `eUser.MC` is set. Errors while reading the cell are ignored.
            If Not eUser.MC And (e.Column Is colTotalIncTax Or e.Column Is colTotalPaid Or e.Column Is colAmountDue) And e.CellValue IsNot Nothing Then
                If GridView1.GetRowCellValue(e.RowHandle, "OwnerBooking") = 0 Then
                    e.DisplayText = "-"
                End If
            End If
        Catch
            'ignore errors
        End Try

        Try
            'Set grid colours to booking category color
            If e.Column.FieldName = "BookingCategory" Then
                Dim iCategory As Integer = GridView1.GetRowCellValue(e.RowHandle, "BookingCategory")
                ' Categories 0 and 1 keep the grid's default colours, and only higher IDs are
                ' looked up.
                If iCategory > 1 Then
                    ' `Find` returns -1 when no category has that ID, in which case the cell is
                    ' left as it is.
                    Dim index As Integer = BSBookingCategories.Find("ID", iCategory)
                    If index >= 0 Then
                        ' The stored colour values are used as ARGB integers for `Color.FromArgb`.
                        Dim intColor As Integer = CInt(BSBookingCategories(index)("Color"))
                        e.Appearance.BackColor = Color.FromArgb(intColor)
                        e.Appearance.BackColor2 = Color.White
                        Dim intTextColor As Integer = CInt(BSBookingCategories(index)("TextColor"))
                        e.Appearance.ForeColor = Color.FromArgb(intTextColor)
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Rejects a row whose date range overlaps another non-cancelled booking and shows the row
    ''' error text.
    ''' </summary>
    Private Sub GridView1_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim view As ColumnView = CType(sender, ColumnView)
        Dim FromCol As GridColumn = view.Columns("DateFrom")
        Dim ToCol As GridColumn = view.Columns("DateTo")
        Dim FromDate As Date = view.GetRowCellValue(e.RowHandle, FromCol)
        Dim ToDate As Date = view.GetRowCellValue(e.RowHandle, ToCol)
        e.ErrorText = "" 'set to blank so any default error message doesn't appear to the user
        ' `DatesClash` excludes the booking at `BSBookings.Current`, so this check relies on the
        ' validated row being the current one.
        If DatesClash(FromDate, ToDate, False) Then
            e.Valid = False
            e.ErrorText = "This booking overlaps an existing booking" & vbCrLf
        End If

    End Sub

    Private Sub ckShowComments_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckShowComments.CheckedChanged
        ' Turns the grid's preview section, shown below each row, on or off.
        GridView1.OptionsView.ShowPreview = ckShowComments.Checked
    End Sub

    Private Sub numAdults_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numAdults.EditValueChanged
        UpdatePartySize()
    End Sub
    ''' <summary>
    ''' Both the `EditValueChanged` and `ValueChanged` events of the two spin editors call this, so
    ''' the total follows every change.
    ''' </summary>
    Public Sub UpdatePartySize()
        'Update the party size text
        lblPartySize.Text = numAdults.EditValue + numChildren.EditValue
    End Sub

    Private Sub numChildren_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numChildren.EditValueChanged
        UpdatePartySize()
    End Sub

    Private Sub numAdults_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numAdults.ValueChanged
        UpdatePartySize()
    End Sub

    Private Sub numChildren_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numChildren.ValueChanged
        UpdatePartySize()
    End Sub

    ''' <summary>
    ''' Entering the clean tab loads the cleans, and switching to any other page triggers
    ''' `SaveCleans`. Because of its `HasChanges` check, that save only calls the server when cleans
    ''' were edited.
    ''' </summary>
    Private Sub tabBookingDetails_SelectedPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabBookingDetails.SelectedPageChanged
        'Tab changed
        If e.Page.Name = "tabClean" Then
            'Clean tab entered
            GetCleans()
        Else
            'Clean tab exited
            SaveCleans()
        End If

    End Sub
    ''' <summary>
    ''' Requests a list of all cleans for the current booking period from the server and fills the datasource with the data.
    ''' </summary>
    Public Sub GetCleans()
        If BSBookings.Position < 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim BookingID As Integer = BSBookings.Current("ID")
        ' The wide date range means all cleans for this BookingID are returned regardless of date.
        ' The dates are built from numbers, so they do not depend on the current culture.
        Dim CleanDateFrom As Date = New Date(2000, 1, 1)
        Dim CleanDateTo As Date = New Date(2070, 12, 31)

        ' This replaces `dsCleans` with a new dataset and rebinds it. Any unsaved clean edits in
        ' the old dataset are dropped, so callers save first.
        dsCleans = VS.GetCleans(Username, Password, UserID, CleanDateFrom, CleanDateTo, 0, BookingID, False)
        BSCleans.DataSource = dsCleans.Tables(0)

        'Set up Cleaner look up
        dsCleaners = VS.GetCleaners(Username, Password, UserID)
        GLECleaner.DataSource = dsCleaners.Tables(0)

        'Set up CleanType lookup
        dsCleanType = VS.GetCleanTypes
        GLECleanType.DataSource = dsCleanType.Tables(0)


        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Prepares the add-clean drop-down for the selected booking.
    ''' </summary>
    Private Sub btnAddClean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddClean.Click
        'load the clean defaults into a drop down
        If BSBookings.Position < 0 Then Exit Sub

        'set limits on clean date
        dteAddCleanDate.Properties.MinValue = DateAdd(DateInterval.Day, -5, BSBookings.Current("DateFrom"))
        dteAddCleanDate.DateTime = BSBookings.Current("DateTo")

        'Set up Cleaner look up
        GLEAddCleaner.Properties.DataSource = dsCleaners.Tables(0)

        ' The default cleaner comes from the server for this property.
        Dim DefaultCleaner As Integer = VS.GetDefaultCleaner(Username, Password, UserID, PropertyID)
        GLEAddCleaner.EditValue = DefaultCleaner

        'Set up CleanType lookup
        GLEAddCleanType.Properties.DataSource = dsCleanType.Tables(0)
        ' The clean type defaults to ID 1.
        GLEAddCleanType.EditValue = 1

        txtAddCleanComments.Text = ""

    End Sub

    Private Sub btnAddNewClean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewClean.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim errmsg As String
            ' The clean is added directly on the server rather than through `dsCleans`. The list
            ' is then reloaded, and the drop-down closes only on success, so the user can correct
            ' the input after an error.
            errmsg = VS.AddClean(Username, Password, UserID, eUser.AccessControl.UserID, GLEAddCleaner.EditValue, GLEAddCleanType.EditValue, BSBookings.Current("ID"), ConvertDateKindToUnspecified(dteAddCleanDate.EditValue), txtAddCleanComments.Text, PropertyID)
            If errmsg = "" Then
                GetCleans()
                Status("Clean added")
                btnAddClean.HideDropDown()

            Else
                Me.Cursor = Cursors.Default
                MsgBoxDX("Error adding clean: " & errmsg, "Error adding clean", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error adding clean: " & ex.Message, "Error adding clean", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub brnCancelAddClean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles brnCancelAddClean.Click
        btnAddClean.HideDropDown()

    End Sub

    Private Sub btnDeleteClean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteClean.Click
        If BSCleans.Position < 0 Then Exit Sub
        If MsgBoxDX("Are you sure you want to delete this clean?", "Delete Clean", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        ' Pending clean edits are saved first, because the `GetCleans` call after the delete
        ' replaces `dsCleans` and would drop them.
        SaveCleans()
        Me.Cursor = Cursors.WaitCursor
        ' The deletion is by `CleanID` on the server, not by removing the bound row.
        Dim intCleanID As Integer = BSCleans.Current("CleanID")
        Dim errmsg As String
        errmsg = VS.DeleteClean(Username, Password, UserID, eUser.AccessControl.UserID, PropertyID, intCleanID)
        If errmsg = "" Then
            GetCleans()
            Status("Clean Deleted")
        Else
            Me.Cursor = Cursors.Default
            MsgBoxDX("There was an error deleting the selected clean: " & errmsg, "Error deleting clean", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnPrintBooking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintBooking.Click
        PrintBooking()
    End Sub
    Public Sub PrintBooking()
        Try
            ' Saving first means the report fetched from the server includes the latest edits.
            ' `SaveBookings` already saves booked options, so the second call sends nothing unless
            ' more changes appeared.
            SaveBookings()
            SaveBookedOptions()

            Me.Cursor = Cursors.WaitCursor
            Dim dsReport As DataSet = VS.GetBooking(Username, Password, UserID, PropertyID, BSBookings.Current("ID"))
            Dim NewReport As New BookingReport
            NewReport.DataSource = dsReport
            NewReport.DesignerOptions.ShowPrintingWarnings = False

            ' The report is set to Letter paper. The preview dialog is modal, so disposing the
            ' report afterwards is safe.
            NewReport.PaperKind = System.Drawing.Printing.PaperKind.Letter
            NewReport.ShowRibbonPreviewDialog()
            NewReport.Dispose()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error creating booking report: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub ckShowCancelled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckShowCancelled.CheckedChanged
        If ckShowCancelled.Checked Then
            ' An empty filter shows every booking, including cancelled ones.
            pnlBookings.BSBookings.Filter = ""
        Else
            pnlBookings.BSBookings.Filter = "cancelled=0"

        End If
    End Sub

End Class
