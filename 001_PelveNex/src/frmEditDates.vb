''' <summary>
''' Dialog for choosing new arrival and departure dates for a booking. Callers set BookingID,
''' GuestName, Arrive and Depart, which fill the title, guest label and date editors. Changing the
''' arrival pushes the earliest allowed departure one day later, and both editors refresh the night
''' count. Accept checks availability for the chosen dates. Only when they are available does it
''' store them back in Arrive and Depart, set HasAvailability and close with OK; on an exception it
''' closes with Abort.
''' </summary>
Public Class frmEditDates

    Private _Arrive As Date
    Private _Depart As Date

    Public Property HasAvailability As Boolean = False

    Private _GuestName As String
    Private _BookingID As Integer

    Public Property Arrive As Date
        Get
            Return _Arrive
        End Get
        Set(value As Date)
            _Arrive = value
            ' Writing the editor keeps the control in step with the stored value, so the dialog
            ' opens showing the caller's dates.
            dteArrive.EditValue = Arrive
        End Set
    End Property

    Public Property Depart As Date
        Get
            Return _Depart
        End Get
        Set(value As Date)
            _Depart = value
            dteDepart.EditValue = Depart
        End Set
    End Property


    Public Property GuestName As String
        Get
            Return _GuestName
        End Get
        Set(value As String)
            _GuestName = value
            lblGuest.Text = GuestName
        End Set
    End Property

    Public Property BookingID As Integer
        Get
            Return _BookingID
        End Get
        Set(value As Integer)
            _BookingID = value
            Me.Text = "Edit Dates: Booking ID " & BookingID
        End Set
    End Property


    Private Sub dteArrive_EditValueChanged(sender As Object, e As EventArgs) Handles dteArrive.EditValueChanged
        ' Departure must be at least one day after arrival: arriving on the 10th makes the 11th
        ' the earliest departure, so a booking is never zero nights.
        dteDepart.Properties.MinValue = DateAdd(DateInterval.Day, 1, dteArrive.EditValue)
        CalcNights()
    End Sub

    Private Sub dteDepart_EditValueChanged(sender As Object, e As EventArgs) Handles dteDepart.EditValueChanged
        CalcNights()
    End Sub

    Public Sub CalcNights()

        Try
            ' Time parts are dropped before counting, so arriving on the 10th and leaving on the
            ' 13th shows "3 nights"; any exception leaves the label as it was.
            lblNights.Text = DateDiff(DateInterval.Day, dteArrive.DateTime.Date, dteDepart.DateTime.Date) & " nights"
        Catch
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Accept()
    End Sub

    Public Sub Accept()
        Dim ldDateFrom As Date
        Dim ldDateTo As Date
        Dim lblnAvailable As Boolean
        Try
            ldDateFrom = General.ConvertDateKindToUnspecified(dteArrive.EditValue)
            ldDateTo = General.ConvertDateKindToUnspecified(dteDepart.EditValue)
            'Check availability

            Me.Cursor = Cursors.WaitCursor
            ' Only the ExactAvailability flag of the returned result decides whether the new dates
            ' are accepted.
            lblnAvailable = VS.CheckAvailability(PropertyID, ldDateFrom, ldDateTo, 0, BookingID, False).ExactAvailability

            Me.Cursor = Cursors.Default
            If lblnAvailable Then
                ' Going through the properties both stores the converted dates for the caller and
                ' rewrites the editors with them.
                Arrive = ldDateFrom
                Depart = ldDateTo
                HasAvailability = True
                Dim lsMessage As String = "Please note, as you have amended your dates you may need to edit the rates of the rental and any extras on this booking."
                lsMessage += vbNewLine & vbNewLine & "Also, please update the balance due date if appropriate." & vbNewLine & _
                "If this has not been overridden on the booking then the balance due date will have been modified based on the quote settings rule for the property."
                MsgBoxDX(lsMessage, "Reminder", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                ' When the dates are not available, the dialog stays open so the user can pick
                ' other dates.
                HasAvailability = False
                MsgBoxDX("This property does not have availability for your chosen dates", "Not available", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        Catch ex As Exception
            ' The cursor is reset here because an exception thrown by the check skips the reset
            ' above.
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error accepting changed dates: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Abort lets the caller tell a failure apart from a cancel or a successful change.
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Me.Close()
        End Try
    End Sub


End Class
