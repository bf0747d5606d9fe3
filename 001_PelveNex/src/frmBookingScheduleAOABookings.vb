' Shows bookings that belong to properties flagged AOAProperty and uses the selected booking to
' drive the shared schedule panel in General.pnlMCBookingsSchedule. dsProperties must be set
' before FilterBookings runs, because FilterBookings reads that data set's first table to build
' the filter on BSBookings. Each change of the current row calls UpdateScheduler, which passes the
' booking's date range and the checkbox state to the panel and refreshes it. The paste button
' moves the selected booking to the resource selected in the schedule, then edits the panel's
' local booking table in place.
Imports DevExpress.XtraScheduler
Public Class frmBookingScheduleAOABookings


    Public Property dsProperties As DataSet
    Private Sub frmBookingScheduleAOABookings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        General.pnlMCBookingsSchedule.FilterPropertiesByDate = ckShowOnlyAvailableInScheduler.Checked
        General.pnlMCBookingsSchedule.RefreshScheduler()
    End Sub

    Public Sub FilterBookings()
        Try
            ' Starting with an always-true "(1 = 1) " lets each later clause begin with AND; if no
            ' property is flagged, the filter stays always-true and every booking shows.
            Dim propertyfilter As String = "(1 = 1) "
            'We get the AOA properties and create a filter to display only reservations for these properties
            Dim PropertiesToFilter As New Dictionary(Of Integer, Integer)
            For Each drw As Object In dsProperties.Tables(0).Rows
                If drw("AOAProperty") Then
                    PropertiesToFilter.Add(drw("ID"), drw("ID"))
                End If
            Next

            If PropertiesToFilter.Count > 0 Then
                propertyfilter &= "AND ( "
                Dim x As Integer = 0
                For Each kvp As KeyValuePair(Of Integer, Integer) In PropertiesToFilter
                    ' The counter x leaves the OR off the last entry, so IDs 4 and 9 give "(1 = 1)
                    ' AND ( VillaID = 4 OR VillaID = 9 ) ".
                    propertyfilter &= "VillaID = " & kvp.Value & If(x = PropertiesToFilter.Count - 1, " ", " OR ")
                    x += 1
                Next
                propertyfilter &= ") "
            End If


            BSBookings.Filter = propertyfilter
        Catch ex As Exception
            General.MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Unchecking raises CheckedChanged, which clears the panel's date filter before the form
        ' is hidden; the form is hidden rather than closed.
        ckShowOnlyAvailableInScheduler.Checked = False
        Me.Hide()
    End Sub

    Public Property SelectedBookingDateFrom() As Date
    Public Property SelectedBookingDateTo() As Date

    ''' <summary>
    ''' With no current row (Position -1) nothing happens and the panel keeps its last interval; the
    ''' dates are cut to whole days before they are passed on.
    ''' </summary>
    Public Sub UpdateScheduler()
        If BSBookings.Position >= 0 Then
            SelectedBookingDateFrom = CDate(BSBookings.Current("DateFrom")).Date
            SelectedBookingDateTo = CDate(BSBookings.Current("DateTo")).Date
            Dim interval As New TimeInterval
            interval.Start = SelectedBookingDateFrom
            interval.End = SelectedBookingDateTo
            General.pnlMCBookingsSchedule.FilterPropertyDatesAvailable = interval
            General.pnlMCBookingsSchedule.FilterPropertiesByDate = ckShowOnlyAvailableInScheduler.Checked
            General.pnlMCBookingsSchedule.RefreshScheduler()
        End If
    End Sub

    ''' <summary>
    ''' This only sets the flag; the schedule is not redrawn until the next RefreshScheduler call,
    ''' such as the one made on the next row change.
    ''' </summary>
    Private Sub ckShowOnlyAvailableInScheduler_CheckedChanged(sender As Object, e As EventArgs) Handles ckShowOnlyAvailableInScheduler.CheckedChanged
        General.pnlMCBookingsSchedule.FilterPropertiesByDate = ckShowOnlyAvailableInScheduler.Checked
    End Sub

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        ' Pasting needs a current row and is refused in demo mode.
        If BSBookings.Position >= 0 And DemoMode = False Then
            Dim BookingID As Integer = BSBookings.Current("ID")
            Dim BookingVillaID As Integer = BSBookings.Current("VillaID")

            Dim VillaID As Integer = General.pnlMCBookingsSchedule.sc1.SelectedResource.Id
            Dim svilla As String = General.pnlMCBookingsSchedule.SS1.Resources.GetResourceById(VillaID).Caption
            Dim DateFrom As Date = BSBookings.Current("DateFrom")
            Dim DateTo As Date = BSBookings.Current("DateTo")


            ' Any appointment on the target resource within the booking's date range counts as a
            ' conflict and stops the paste.
            Dim AppointmentList = From apt In General.pnlMCBookingsSchedule.sc1.Storage.GetAppointments(DateFrom, DateTo) Where apt.ResourceId.Equals(VillaID)
            Dim conflicts As List(Of Appointment) = AppointmentList.ToList
            If conflicts.Count > 0 Then
                MsgBoxDX("There is already a booking preventing you from pasting the booking here", "Booking Conflict", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
            If General.pnlMCBookingsSchedule.sc1.SelectedResource.CustomFields("SupplierProperty") Then
                MsgBoxDX("Cannot move to a supplier property", "Supplier property", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            Try
                Cursor = Cursors.WaitCursor
                ' An empty result string means the move succeeded; any other text is shown as the
                ' reason for failure. Both dates are converted to unspecified kind before they are
                ' sent.
                Dim res As String = VS.MoveBooking(Username, Password, UserID, BookingVillaID, VillaID, BookingID, ConvertDateKindToUnspecified(DateFrom), ConvertDateKindToUnspecified(DateTo), eUser.AccessControl.UserID, False)
                Cursor = Cursors.Default
                If res = "" Then
                    ' On success, only the matching row's VillaID is changed locally; a full
                    ' LoadAllBookings runs only when that row cannot be found.
                    Dim rows As DataRow() = General.pnlMCBookingsSchedule.DSScheduledBookings.Tables(0).Select("ID=" & BookingID)
                    If rows.Length > 0 Then
                        rows(0)("VillaID") = VillaID
                    Else
                        MsgBox("Error")
                        General.pnlMCBookingsSchedule.LoadAllBookings(True)
                    End If
                    General.pnlMCBookingsSchedule.RefreshCutBox()
                    ' UpdateScheduler re-applies the interval and checkbox state for the current
                    ' row before the final refresh redraws the moved booking.
                    UpdateScheduler()
                    General.pnlMCBookingsSchedule.RefreshScheduler()
                Else
                    MsgBoxDX("Error pasting booking: " & res, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxDX("Error pasting booking: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End Try
        End If
    End Sub

    Private Sub BSBookings_CurrentChanged(sender As Object, e As EventArgs) Handles BSBookings.CurrentChanged
        UpdateScheduler()
    End Sub

    Private Sub btnScrollScheduleToFocussedDate_Click(sender As Object, e As EventArgs) Handles btnScrollScheduleToFocussedDate.Click
        ScrollSchedulerToFocussedDate()
    End Sub

    Sub ScrollSchedulerToFocussedDate()
        Dim viewstart As Date = General.pnlMCBookingsSchedule.sc1.ActiveView.GetVisibleIntervals.Start.Date
        Dim viewend As Date = General.pnlMCBookingsSchedule.sc1.ActiveView.GetVisibleIntervals.End.Date
        ' The view moves only when the booking start falls outside the visible range; it then
        ' opens seven days before the start, so a booking from the 20th opens on the 13th.
        If SelectedBookingDateFrom < viewstart Or SelectedBookingDateFrom > viewend Then
            General.pnlMCBookingsSchedule.sc1.GoToDate(SelectedBookingDateFrom.AddDays(-7))
        End If
    End Sub

    Private Sub GridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridViewBookings.RowCellStyle
        Try
            If e.Column Is colCode Then
                Dim booking As Integer = GridViewBookings.GetRowCellValue(e.RowHandle, "BookingCategory")
                ' Categories 0 and 1 keep the grid's default look.
                If booking > 1 Then
                    ' Find returns -1 for an unknown category, which the index check below skips;
                    ' a DBNull result is mapped to index 0. The stored Color and TextColor values
                    ' are read as ARGB integers.
                    Dim index As Integer = If(IsDBNull(General.pnlMCBookingsSchedule.BSBookingCategories.Find("ID", booking)), 0, General.pnlMCBookingsSchedule.BSBookingCategories.Find("ID", booking))
                    If index >= 0 Then
                        Dim backcolor As Integer = General.pnlMCBookingsSchedule.BSBookingCategories.Item(index)("Color")
                        e.Appearance.BackColor = Color.FromArgb(backcolor)
                        e.Appearance.BackColor2 = Color.White
                        Dim TextColor As Integer = General.pnlMCBookingsSchedule.BSBookingCategories.Item(index)("TextColor")
                        e.Appearance.ForeColor = Color.FromArgb(TextColor)
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try
    End Sub

End Class
