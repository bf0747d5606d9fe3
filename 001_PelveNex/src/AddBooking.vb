' A booking-entry panel takes a guest name plus arrival and departure dates for the property in
' PropID. It then creates either a blackout period or a quote or booking through VS, and reports
' the new ID by raising NewBookingAdded. Setting PropID, or changing the supersite agent, reloads
' dsDateBand. Its Bookings and RateSet tables drive the custom-drawn calendars, the date
' validation and the cap on the departure date. CheckAvailable and GetArrivalDayBinary are the
' shared helpers those handlers use to classify a day, and CheckNewBookingDates enables the add
' button only while departure follows arrival.
Imports DevExpress.XtraEditors.Calendar
Imports DevExpress.XtraEditors

Public Class AddBooking
    Private st As New CylavioWS.strucGetOptionalQuoteAdditions
    Public GuestTelephone As String = ""
    Public GuestEmail As String = ""
    ''' <summary>
    ''' Set while dtArrive's handler adjusts dtDepart, so dtDepart_EditValueChanged skips its own
    ''' checks and they run once after both changes.
    ''' </summary>
    Private DateChanging As Boolean = False
    Private Initializing As Boolean = True
    ''' <summary>
    ''' Filled by GetAddBookingInfo and stays Nothing until a nonzero PropID is set while eUser.MC
    ''' is true; GetNextookingArrivalDate falls back to a three-year limit while it is Nothing.
    ''' </summary>
    Private dsDateBand As DataSet

    Public Property PropID As Integer
        Set(value As Integer)
            _PropID = value
            GetAddBookingInfo(True)
        End Set
        Get
            Return _PropID
        End Get
    End Property
    Private _PropID As Integer

    Public Sub New()
        ' This call is required by the designer.

        InitializeComponent()
        grpAddBooking.Dock = DockStyle.Fill
        ' Add any initialization after the InitializeComponent() call.
        ClearFields()
        ' Setting the arrival raises dtArrive_EditValueChanged, which moves the departure a week
        ' later and sets its minimum; with no date bands loaded yet the departure cap is three
        ' years out.
        dtArrive.DateTime = DateAdd(DateInterval.Month, 1, Date.Now.Date) 'default arrival date to a month ahead
        ' Default expiry for a tentative booking is three days from today; the editor is enabled
        ' only while ckAddAsTentitiveBooking is checked.
        dteTentitiveBooking.EditValue = DateAdd(DateInterval.Day, 3, Date.Now.Date)
        Initializing = False
        '
        If eUser.MC Then
            ckBlackoutDates.Visible = True
        Else
            ckBlackoutDates.Visible = False 'not supported for non MC users
        End If
        ' The agent list is loaded once here; choosing an agent later reloads the date bands
        ' through gleSupersiteAgent_EditValueChanged.
        If eUser.MC And eUser.HasSupersiteAgents Then
            Cursor = Cursors.WaitCursor
            Dim ds As DataSet = VS.GetBookingAgentList(Username, Password, UserID)
            gleSupersiteAgent.Properties.DataSource = ds.Tables(0)
            Cursor = Cursors.Default
            lblQuoteAsSupersiteAgent.Visible = True
            gleSupersiteAgent.Visible = True
        Else
            lblQuoteAsSupersiteAgent.Visible = False
            gleSupersiteAgent.Visible = False
        End If
        'AOA Stuff
        lblAOACategory.Visible = eUser.AOAEnabed
        gleAOACategory.Visible = eUser.AOAEnabed

    End Sub

    ''' <summary>
    ''' Fetches date bands, existing bookings, rate sets and categories for the current property and
    ''' selected agent in one call, replacing dsDateBand so the calendars and availability checks
    ''' use the new data; GetBookings is passed through to the service unchanged.
    ''' </summary>
    Public Sub GetAddBookingInfo(GetBookings As Boolean)
        If Not eUser.MC Or PropID = 0 Then Exit Sub
        Cursor = Cursors.WaitCursor
        ' A DBNull agent value is sent as zero.
        Dim intSupersiteAgent As Integer = If(IsDBNull(gleSupersiteAgent.EditValue), 0, gleSupersiteAgent.EditValue)
        Dim SumSettings As CylavioWS.sAddBookingSettings = VS.GetDateBandInfoForAddBooking(Username, Password, UserID, PropID, intSupersiteAgent, GetBookings, eUser.AOAEnabed)
        dsDateBand = SumSettings.DS
        ' The category lookup binds through BSAOACategories, and its value is preset to the
        ' property's own category from the same result.
        BSAOACategories.DataSource = SumSettings.DS.Tables("AOACategories")
        gleAOACategory.Properties.DataSource = BSAOACategories
        gleAOACategory.EditValue = SumSettings.PropertyAOACategory
        Cursor = Cursors.Default

    End Sub

    Private Sub btnAddNewBooking_Click(sender As Object, e As EventArgs) Handles btnAddNewBooking.Click
        If DemoMode = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If PropID = 0 Then MsgBoxDX("No propertyID selected", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk) : Exit Sub
        With Me
            Dim strError As String = ""
            'Validate the form
            Dim GuestName As String = .txtAddGuestName.Text.Trim
            If GuestName = "" Then
                .lblAddBookingError.Text = "You must enter a guest name"
                Exit Sub
            End If
            ' All three dates have their kind made unspecified before being sent to the service.
            Dim ArrivalDate As Date = General.ConvertDateKindToUnspecified(.dtArrive.EditValue)
            Dim DepartDate As Date = General.ConvertDateKindToUnspecified(.dtDepart.EditValue)
            Dim TentitiveExpiryDate As Date = General.ConvertDateKindToUnspecified(.dteTentitiveBooking.EditValue)
            Cursor = Cursors.WaitCursor
            'Check availability of dates here
            Dim objSingleAvail As CylavioWS.strucAvailabilityResult = VS.CheckAvailability(PropID, ArrivalDate, DepartDate, 0, 0, False)
            If objSingleAvail.ExactAvailability = False Then
                Cursor = Cursors.Default
                .lblAddBookingError.Text = "These dates overlap with an existing booking"
                Exit Sub
            End If
            Dim intNewID As Integer
            If .ckBlackoutDates.Checked = True Then '(Version 3.0 addition) Block out dates with no associated quote or booking - for an MC user only
                ' Blackout path: only a positive ID raises NewBookingAdded, with BlackoutDates
                ' True; zero or negative results leave the form open with no message.
                intNewID = VS.AddBlackoutDates(Username, Password, UserID, eUser.AccessControl.UserID, PropID, GuestName, ArrivalDate, DepartDate, ckAddOwnerBooking.Checked)
                If intNewID > 0 Then RaiseEvent NewBookingAdded(intNewID, True) 'The parent window should now take control
            Else
                'Else this is a simple quote or booking created by a buyer or seller
                Dim blIsOwnerBooking As Boolean = CBool(.ckAddOwnerBooking.Checked)
                ' Val turns the agent value into a number, so a non-numeric value becomes zero.
                Dim intSupersiteAgent As Integer = If(.gleSupersiteAgent.EditValue Is Nothing, 0, Val(.gleSupersiteAgent.EditValue.ToString))
                Dim intAOACategoryID As Integer = If(.gleAOACategory.EditValue Is Nothing, 0, .gleAOACategory.EditValue)
                intNewID = VS.AddQuoteOrBooking(Username, Password, UserID, eUser.AccessControl.UserID, General.PropertyID, .txtAddGuestName.EditValue,
                                                "", "", "", Nothing, ArrivalDate, DepartDate, .ckAddPoolHeat.Checked, 0, 0, 0, 0, blIsOwnerBooking, Not blIsOwnerBooking,
                                                True, 0, 0, 0, False, Nothing, 0, 0, intSupersiteAgent, 0, "", "", 0, "", False, "",
                                                .ckAddAsTentitiveBooking.Checked, TentitiveExpiryDate, False, intAOACategoryID)
                Cursor = Cursors.Default
                ' Negative results are the service's failure codes: -3 zero rate, -2 agent not set
                ' up for this property, -1 no availability; only a positive ID is a new booking,
                ' and zero or any other negative falls to the generic error.
                Select Case intNewID
                    Case -3
                        MsgBoxDX("Booking could not be added because the calculated rate came back as zero. Check valid rates have been configured for this agent rate set for the dates selected.", "Invalid rate calculated", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    Case -2
                        MsgBoxDX("This Agent is not configured correctly to book this property", "Agent not configured for this property", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    Case -1
                        MsgBoxDX("This property no longer has availability for this booking", "No availability", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    Case Is > 0
                        RaiseEvent NewBookingAdded(intNewID, False) 'The parent window should now take control
                    Case Else
                        MsgBoxDX("There was an error creating the booking.", "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                End Select

            End If
            Cursor = Cursors.Default
        End With
    End Sub


    ''' <summary>
    ''' Raised with the new ID after a successful save; BlackoutDates tells the handler which path
    ''' created it.
    ''' </summary>
    Public Event NewBookingAdded(ByVal NewBookingID As Integer, ByVal BlackoutDates As Boolean)

    Public Sub CalcNightsAddBooking()
        Try
            ' Whole-day difference of the date parts only, so arriving 1 June and departing 8 June
            ' shows 7 nights whatever times the editors hold.
            Dim intDays As Integer = DateDiff(DateInterval.Day, dtArrive.DateTime.Date, dtDepart.DateTime.Date)
            lblAddBookingNights.Text = "(" & intDays & " nights)"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Maps a date to a one-bit weekday flag, Monday 1 doubling up to Saturday 32 and Sunday 64,
    ''' for testing against the ArrivalDays and DepartureDays masks; a Wednesday gives 4, and a mask
    ''' of 21 (1+4+16) contains it.
    ''' </summary>
    Public Function GetArrivalDayBinary(Dte As DateTime) As Integer
        Dim intDayOfWeek As Integer = Dte.DayOfWeek
        Dim intArrivalDay As Integer = 0
        If intDayOfWeek = 0 Then intArrivalDay = 64 'New way Sunday is 64
        If intDayOfWeek = 1 Then intArrivalDay = 1 'New way Monday is 1
        If intDayOfWeek = 2 Then intArrivalDay = 2
        If intDayOfWeek = 3 Then intArrivalDay = 4
        If intDayOfWeek = 4 Then intArrivalDay = 8
        If intDayOfWeek = 5 Then intArrivalDay = 16
        If intDayOfWeek = 6 Then intArrivalDay = 32
        Return intArrivalDay
    End Function

    Private Sub dtArrive_EditValueChanged(sender As Object, e As EventArgs) Handles dtArrive.EditValueChanged
        Try
            'when the arrive date is changed, reset the lowestdate allowed for departure to one day more than the new arrival date
            Dim MaxDate As Date = GetNextookingArrivalDate(dtArrive.EditValue).Date

            DateChanging = True
            ' Example: arrival 1 June with departure still 1 June moves departure to 8 June; if
            ' another booking arrives 5 June, the next line pulls it back to 5 June.
            If dtDepart.EditValue <= dtArrive.EditValue Then dtDepart.EditValue = DateAdd(DateInterval.Day, 7, dtArrive.EditValue)
            If dtDepart.EditValue > MaxDate Then dtDepart.EditValue = MaxDate
            DateChanging = False
            ' The picker then refuses any departure earlier than the day after arrival.
            dtDepart.Properties.MinValue = DateAdd(DateInterval.Day, 1, dtArrive.EditValue)
            CheckNewBookingDates()
            CalcNightsAddBooking()
        Catch ex As Exception
            MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub dtArrive_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dtArrive.Validating
        If Not eUser.MC Then Exit Sub ' not allowed for non master controllers
        Dim TestDate As Date = dtArrive.EditValue
        ' Codes 1, 3 and 4 mean another booking arrives that day or the day lies inside a stay;
        ' code 2, a departure day, is accepted so a new stay can begin as another ends.
        Select Case CheckAvailable(TestDate.Date)
            Case 1, 3, 4
                MsgBoxDX("Cannot arrive as there is already a booking on this date", "Booking date clash", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                dtArrive.ErrorText = "Invalid date"
                e.Cancel = True
        End Select
    End Sub

    Private Sub dtDepart_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dtDepart.Validating
        If Not eUser.MC Then Exit Sub ' not allowed for non master controllers
        Dim TestDate As Date = dtDepart.EditValue
        ' Mirror of the arrival rule: departing on a day another booking arrives (code 1) is
        ' allowed, while 2, 3 and 4 are refused.
        Select Case CheckAvailable(TestDate.Date)
            Case 2, 3, 4
                MsgBoxDX("Cannot depart as there is already a booking on this date", "Booking date clash", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                dtDepart.ErrorText = "Invalid date"
                e.Cancel = True
        End Select
    End Sub

    ''' <summary>
    ''' Scans the Bookings rows in table order and returns the first DateFrom later than TestDate,
    ''' without sorting; when none is later or no data is loaded it returns TestDate plus three
    ''' years.
    ''' </summary>
    Public Function GetNextookingArrivalDate(TestDate As Date) As Date
        If dsDateBand IsNot Nothing AndAlso dsDateBand.Tables("Bookings") IsNot Nothing Then
            Dim drw As DataRow
            For Each drw In dsDateBand.Tables("Bookings").Rows
                Dim dteNextBooking As Date = drw("DateFrom")
                If dteNextBooking > TestDate Then Return dteNextBooking
            Next
            'No later booking - default to maximum of 3 years
            Return DateAdd(DateInterval.Year, 3, TestDate)
        Else
            'Dataset not loaded yet - default to maximum of 3 years for now
            Return DateAdd(DateInterval.Year, 3, TestDate)
        End If
    End Function

    Private Sub dtDepart_EditValueChanged(sender As Object, e As EventArgs) Handles dtDepart.EditValueChanged
        ' Skipped while dtArrive's handler is changing this value, since that handler runs the
        ' same two checks itself.
        If DateChanging = False Then
            CheckNewBookingDates()
            CalcNightsAddBooking()
        End If
    End Sub

    ''' <summary>
    ''' Pool heat cannot be chosen for blackout dates, so its checkbox is locked while blackout is
    ''' selected.
    ''' </summary>
    Private Sub ckBlackoutDates_CheckedChanged(sender As Object, e As EventArgs) Handles ckBlackoutDates.EditValueChanged
        If ckBlackoutDates.Checked = True Then
            ckAddPoolHeat.Enabled = False
        Else
            ckAddPoolHeat.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the add button disabled whenever departure is on or before arrival, and shows the
    ''' reason in lblAddBookingError.
    ''' </summary>
    Public Sub CheckNewBookingDates()
        With Me
            If .dtDepart.EditValue <= .dtArrive.EditValue Then
                .lblAddBookingError.Text = "Departure date must be later than Arrival Date"
                .btnAddNewBooking.Enabled = False
            Else
                .lblAddBookingError.Text = ""
                .btnAddNewBooking.Enabled = True
            End If
        End With
    End Sub

    Private Sub btnCancelAddBooking_Click(sender As Object, e As EventArgs) Handles btnCancelAddBooking.Click
        RaiseEvent Cancelled()
    End Sub

    Public Event Cancelled()

    Private Sub AddBooking_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then
            ' Goes through the property setter; GetAddBookingInfo returns at once for zero, so
            ' hiding fetches nothing.
            PropID = 0
        End If
        ' Showing the panel resets the inputs but leaves the dates and loaded bands as they were.
        If Me.Visible Then ClearFields()
    End Sub

    Public Sub ClearFields()
        Me.txtAddGuestName.Text = ""
        Me.ckAddPoolHeat.Checked = False
        Me.ckBlackoutDates.Checked = False
        ' Resetting the agent to zero can raise gleSupersiteAgent_EditValueChanged and so reload
        ' the date bands.
        Me.gleSupersiteAgent.EditValue = 0
        Me.gleAOACategory.EditValue = 0
        ' When eUser.MC is false every entry is forced to an owner booking and the choice is
        ' locked.
        If Not eUser.MC Then
            Me.ckAddOwnerBooking.Checked = True
            Me.ckAddOwnerBooking.Enabled = False
        Else
            Me.ckAddOwnerBooking.Checked = False
            Me.ckAddOwnerBooking.Enabled = True
        End If
    End Sub

    Private Sub gleSupersiteAgent_EditValueChanged(sender As Object, e As EventArgs) Handles gleSupersiteAgent.EditValueChanged
        GetAddBookingInfo(False)
    End Sub

    ''' <summary>
    ''' Paints each day of the arrival calendar for eUser.MC users: days touched by bookings get an
    ''' image, and the rest are coloured by the rate period covering them.
    ''' </summary>
    Private Sub dtArrive_DrawItem(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventArgs) Handles dtArrive.DrawItem
        If Not eUser.MC Then Exit Sub ' not allowed for non master controllers

        Dim DateVal As Date = e.Date.Date
        Dim DateArrivalDay As Integer = GetArrivalDayBinary(DateVal)
        ' Days that cannot be arrival days stop after their image; a departure day (2) is still a
        ' valid arrival day, so it falls through to the rate colouring.
        Select Case CheckAvailable(DateVal)
            Case 1
                e.Graphics.DrawImage(My.Resources.arrive, e.Bounds)
                Exit Sub
            Case 2
                e.Graphics.DrawImage(My.Resources.depart, e.Bounds)
            Case 3
                e.Graphics.DrawImage(My.Resources.sameday, e.Bounds)
                Exit Sub
            Case 4
                e.Graphics.DrawImage(My.Resources.booked, e.Bounds)
                Exit Sub
        End Select
        ' A day inside a rate period is green and bold when its weekday bit is in ArrivalDays and
        ' grey otherwise; where periods overlap, the last matching row wins.
        If dsDateBand.Tables("RateSet") IsNot Nothing Then
            For Each drwRate As DataRow In dsDateBand.Tables("RateSet").Rows
                Dim dteFrom As Date = DirectCast(drwRate("DateFrom"), Date).Date
                Dim dteTo As Date = DirectCast(drwRate("DateTo"), Date).Date
                If DateVal >= dteFrom And DateVal <= dteTo Then
                    Dim intRateArrivals As Integer = drwRate("ArrivalDays")
                    If (DateArrivalDay And intRateArrivals) = DateArrivalDay Then
                        e.Style.ForeColor = System.Drawing.Color.Green
                        e.Style.Font = New Font(e.Style.Font, FontStyle.Bold)
                    Else
                        e.Style.ForeColor = System.Drawing.Color.Gray
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub dtDepart_DrawItem(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventArgs) Handles dtDepart.DrawItem
        If Not eUser.MC Then Exit Sub ' not allowed for non master controllers

        Dim DateVal As Date = e.Date.Date
        Dim DateArrivalDay As Integer = GetArrivalDayBinary(DateVal)
        ' On the departure calendar a day another booking arrives on (1) is a valid departure day,
        ' drawn green and bold, then passed on to the rate colouring, which may change its colour.
        Select Case CheckAvailable(DateVal)
            Case 1
                e.Graphics.DrawImage(My.Resources.arrive, e.Bounds)
                e.Style.ForeColor = System.Drawing.Color.Green
                e.Style.Font = New Font(e.Style.Font, FontStyle.Bold)
            Case 2
                e.Graphics.DrawImage(My.Resources.depart, e.Bounds)
                Exit Sub
            Case 3
                e.Graphics.DrawImage(My.Resources.sameday, e.Bounds)
                Exit Sub
            Case 4
                e.Graphics.DrawImage(My.Resources.booked, e.Bounds)
                Exit Sub
        End Select
        If dsDateBand.Tables("RateSet") IsNot Nothing Then
            For Each drwRate As DataRow In dsDateBand.Tables("RateSet").Rows
                Dim dteFrom As Date = DirectCast(drwRate("DateFrom"), Date).Date
                Dim dteTo As Date = DirectCast(drwRate("DateTo"), Date).Date
                If DateVal >= dteFrom And DateVal <= dteTo Then
                    ' Same bit test as the arrival calendar, but against the DepartureDays mask.
                    Dim intRateArrivals As Integer = drwRate("DepartureDays")
                    If (DateArrivalDay And intRateArrivals) = DateArrivalDay Then
                        e.Style.ForeColor = System.Drawing.Color.Green
                        e.Style.Font = New Font(e.Style.Font, FontStyle.Bold)
                    Else
                        e.Style.ForeColor = System.Drawing.Color.Gray
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns 4 as soon as the date lies strictly inside any stay, otherwise adds 1 for each
    ''' booking arriving that day and 2 for each departing; for a 10 to 17 June stay, 12 June gives
    ''' 4, 10 June gives 1, and 17 June gives 3 if another stay starts then.
    ''' </summary>
    Public Function CheckAvailable(TestDate As Date) As Integer
        'Usage: if checkavailable(testdate)=1 then a booking arrives on this date - if=2 then a booking departs on this date. if=3 then one booking departs and another arrives. if=4 booked 
        Dim intResult As Integer = 0
        For Each drwBookings As DataRow In dsDateBand.Tables("bookings").Rows
            Dim dteFrom As Date = drwBookings("datefrom")
            ' Time parts are dropped so a stored time of day cannot stop the equality tests below
            ' from matching.
            dteFrom = dteFrom.Date
            Dim dteTo As Date = drwBookings("dateto")
            dteTo = dteTo.Date
            If TestDate > dteFrom And TestDate < dteTo Then Return 4
            If dteFrom = TestDate Then intResult += 1
            If dteTo = TestDate Then intResult += 2
        Next
        Return intResult

    End Function

    Private Sub ckAddAsTentitiveBooking_CheckedChanged(sender As Object, e As EventArgs) Handles ckAddAsTentitiveBooking.CheckedChanged
        dteTentitiveBooking.Enabled = ckAddAsTentitiveBooking.Checked
    End Sub

    Private Sub ckAddOwnerBooking_CheckedChanged(sender As Object, e As EventArgs) Handles ckAddOwnerBooking.CheckedChanged
        ' The category lookup is editable only while the entry is not an owner booking.
        gleAOACategory.Enabled = Not ckAddOwnerBooking.Checked
    End Sub
End Class
