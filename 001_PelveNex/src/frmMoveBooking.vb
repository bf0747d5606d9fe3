''' <summary>
''' Lets a user move an existing booking to another property, another arrival date, or both, while
''' keeping the original stay length. The caller must set OldPropertyID before BookingID. Setting
''' BookingID loads the booking, fills the labels, starts the new dates from the old ones and loads
''' the properties available for those dates. Change handlers keep the departure date and the Move
''' button in step, and btnMove_Click asks the user to confirm, sends the move to the server and
''' closes the form. After the form closes, the caller reads Successful and NewPID to learn the
''' outcome.
''' </summary>
Public Class frmMoveBooking


    Private _BookingID As Integer
    Private _OldPropertyID As Integer
    ''' <summary>
    ''' Each path in btnMove_Click that closes the form sets this flag explicitly, and a positive
    ''' NewPID also sets it to True.
    ''' </summary>
    Private _Successful As Boolean = False
    Private OldArrivalDate As Date
    Private OldDepartureDate As Date
    Private GuestName As String
    Private BookingCategory As Integer
    ''' <summary>
    ''' Zero means no move has been recorded, and any positive value marks the move as successful
    ''' through the property setter.
    ''' </summary>
    Private _NewPID As Integer = 0


    Property OldPropertyID() As Integer
        Get
            Return _OldPropertyID
        End Get
        Set(ByVal value As Integer)
            _OldPropertyID = value
        End Set
    End Property

    ReadOnly Property Successful()
        Get
            Return _Successful
        End Get
    End Property

    Property NewPID() As Integer
        Get
            Return _NewPID
        End Get
        Set(value As Integer)
            _NewPID = value

            ' Values of zero or less are stored but leave _Successful unchanged, so setting 0
            ' never clears an earlier success.
            If value > 0 Then
                _Successful = True
            End If

        End Set
    End Property

    Property BookingID() As Integer
        Get
            Return _BookingID
        End Get
        Set(ByVal value As Integer)

            ' Both the booking lookup and the availability query need the old property, so zero is
            ' treated as not yet set.
            If OldPropertyID = 0 Then
                Throw New Exception("You must set OldPropertyID before setting the BookingID")
            End If

            ' This is stored before anything else so that LoadNewPropertyAvailability, which reads
            ' BookingID, sends this booking's ID.
            _BookingID = value

            Cursor = Cursors.WaitCursor

            Dim ds As DataSet = VS.GetBooking(Username, Password, UserID, OldPropertyID, value)

            Cursor = Cursors.Default

            ' Zero rows and several rows both count as failure, and the exception goes back to
            ' whoever set BookingID.
            If ds.Tables(0).Rows.Count <> 1 Then Throw New Exception("Problem getting booking data")

            With ds.Tables(0).Rows(0)

                OldArrivalDate = .Item("ArrivalDate")
                OldDepartureDate = .Item("DepartureDate")

                ' The time parts are dropped so that later equality checks against the picker
                ' dates compare days only.
                OldArrivalDate = OldArrivalDate.Date
                OldDepartureDate = OldDepartureDate.Date

                GuestName = .Item("Name")
                BookingCategory = .Item("BookingCategory")

                ' Category 56 only shows a message here and the form still opens, but
                ' btnMove_Click closes without moving for this category.
                If BookingCategory = 56 Then
                    MsgBoxDX("You cannot move a CRS booking", "Unable to Move", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' Category 152 gets a warning but can still be moved.
                If BookingCategory = 152 Then
                    MsgBoxDX("Warning: This is a direct agent booking made through Cylavio CRS." & vbNewLine & "You must only move this booking if this has been agreed by the agent.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

                lblArrive.Text = Format(OldArrivalDate, "MMM dd, yyyy")
                lblDepart.Text = Format(OldDepartureDate, "MMM dd, yyyy")
                lblProperty.Text = .Item("MCPropertyName").ToString & " (" & OldPropertyID & ")"
                lblBooking.Text = "Booking: " & GuestName

            End With

            'set new arrival date same as old
            dteNewArrivalDate.EditValue = OldArrivalDate

            ' This runs after the arrival date is assigned above, because that change handler
            ' derives the departure date, so the availability query receives both dates.
            LoadNewPropertyAvailability()

            ' The old property is selected after the list is reloaded so the lookup can find it in
            ' the new data source, and with the old property and old date the Move button starts
            ' disabled.
            gleNewPropertyID.EditValue = OldPropertyID

            EnableDisableMoveButton()

        End Set
    End Property

    ''' <summary>
    ''' Replaces the selector's list with properties available between the chosen new dates for this
    ''' booking, and runs at load and after the arrival date is validated.
    ''' </summary>
    Sub LoadNewPropertyAvailability()

        Cursor = Cursors.WaitCursor
        Dim ds As DataSet = VS.GetPropertyAvailabilityList(Username, Password, UserID, ConvertDateKindToUnspecified(dteNewArrivalDate.EditValue), ConvertDateKindToUnspecified(dteNewDepartureDate.EditValue), BookingID)
        gleNewPropertyID.Properties.DataSource = ds.Tables(0)
        Cursor = Cursors.Default

    End Sub

    Private Sub gleNewPropertyID_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gleNewPropertyID.QueryPopUp

    End Sub

    Private Sub dteNewArrivalDate_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dteNewArrivalDate.EditValueChanged

        ' Keeps the stay length the same: an old arrival of Mar 10 and departure of Mar 17 give 7
        ' days, so a new arrival of Apr 2 gives a departure of Apr 9.
        Dim iDaysDBWD As Integer = DateDiff(DateInterval.Day, OldArrivalDate.Date, OldDepartureDate.Date)
        dteNewDepartureDate.EditValue = DateAdd(DateInterval.Day, iDaysDBWD, CType(dteNewArrivalDate.EditValue, Date))

        EnableDisableMoveButton()

    End Sub

    Sub EnableDisableMoveButton()

        Dim d As Date = CType(dteNewArrivalDate.EditValue, Date)
        d = dteNewArrivalDate.DateTime

        ' Move is enabled only when a property is selected and either the property or the arrival
        ' date differs, and departure needs no check because it always follows arrival.
        If (gleNewPropertyID.EditValue = OldPropertyID And d = OldArrivalDate) Or gleNewPropertyID.Text = "" Then
            btnMove.Enabled = False
        Else
            btnMove.Enabled = True
        End If

    End Sub


    Private Sub btnMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMove.Click

        ' In demo mode the form reports success and closes without calling the server.
        If DemoMode = True Then
            _Successful = True
            Me.Close()
            Exit Sub
        End If

        ' The form closes reporting failure, matching the message shown when the booking was
        ' loaded.
        If BookingCategory = 56 Then
            _Successful = False
            Me.Close()
            Exit Sub
        End If

        If gleNewPropertyID.Text = "" Then
            MsgBoxDX("You need to select a property that has dates available for this booking", "Select Property", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim NewArrivalDate As Date

        Dim NewPropertyID As Integer = CType(gleNewPropertyID.EditValue, Integer)
        NewArrivalDate = CType(dteNewArrivalDate.EditValue, Date)

        Dim NewDepartureDate As DateTime = CType(dteNewDepartureDate.EditValue, Date)

        ' Both dates are truncated to the day to match OldArrivalDate, which was truncated the
        ' same way.
        NewArrivalDate = NewArrivalDate.Date
        NewDepartureDate = NewDepartureDate.Date

        'If neither the property nor the arrival date has changed, cancel any updates
        If NewPropertyID = OldPropertyID And NewArrivalDate = OldArrivalDate Then
            _Successful = False
            Me.Close()
            Exit Sub
        End If

        Dim Msg As String
        Msg = "Booking: " & GuestName & vbNewLine & vbNewLine
        Msg = Msg & "Are you sure you want to change this booking as follows?" & vbNewLine & vbNewLine

        ' The confirmation names only what changed, always adds the clean-date note, and adds the
        ' cleaner note only when the property changes.
        If OldPropertyID <> NewPropertyID Then
            Msg = Msg & "Move to property " & gleNewPropertyID.Text & vbNewLine & vbNewLine
        End If

        If OldArrivalDate <> NewArrivalDate Then
            Msg = Msg & "Change arrival date from " & Format(OldArrivalDate, "MMM dd, yyyy") & " to " & Format(NewArrivalDate, "MMM dd, yyyy") & vbNewLine & vbNewLine
        End If

        Msg = Msg & "If you move the booking dates, all cleans for this booking will default to the clean departure date." & vbNewLine
        Msg = Msg & "You can then edit the clean dates as required in the bookings manager or cleaning schedule."

        If OldPropertyID <> NewPropertyID Then
            Msg = Msg & vbNewLine & vbNewLine & "Moving this booking will also change the cleaner to the default cleaner for the new property."
        End If


        'Ask user if they want to continue
        If MsgBoxDX(Msg, "Edit Booking: " & GuestName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Try

            Cursor = Cursors.WaitCursor

            ' An empty string means the move succeeded, and any other text is shown to the user as
            ' the error.
            Dim x As String = VS.MoveBooking(Username, Password, UserID, OldPropertyID, NewPropertyID, BookingID, ConvertDateKindToUnspecified(NewArrivalDate), ConvertDateKindToUnspecified(NewDepartureDate), eUser.AccessControl.UserID, False)

            Cursor = Cursors.Default

            If x = "" Then

                Dim Msg2 As String = "Please remember, you may need to update the pricing on this reservation due to this amendment."
                ' The balance-due note is added only when the arrival date changed.
                If (OldArrivalDate <> NewArrivalDate) Then Msg2 = Msg2 & vbNewLine & vbNewLine & "Also, please update the balance due date if appropriate." & vbNewLine & "If this has not been overridden on the booking then the balance due date will have been modified based on the quote settings rule for the property."
                ' Setting NewPID also sets _Successful through its setter, before the explicit
                ' assignment below.
                NewPID = NewPropertyID

                MsgBoxDX(Msg2, "Reminder", MessageBoxButtons.OK, MessageBoxIcon.Information)

                _Successful = True

                ' DialogResult is set to OK only on this path, so a caller using ShowDialog sees
                ' OK only after a completed move.
                DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()

            Else

                MsgBoxDX("Error moving booking: " & x, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)


                _Successful = False
                Me.Close()


            End If


        Catch ex As Exception

            ' The cursor is reset here because the exception may skip the reset that follows the
            ' server call.
            Cursor = Cursors.Default
            MsgBoxDX("Error editing booking: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

            _Successful = False
            Me.Close()

        End Try


    End Sub

    Private Sub gleNewPropertyID_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gleNewPropertyID.EditValueChanged

        EnableDisableMoveButton()

    End Sub

    ''' <summary>
    ''' Text changes also re-run the check, so clearing the text alone is enough to disable Move.
    ''' </summary>
    Private Sub gleNewPropertyID_TextChanged(sender As Object, e As EventArgs) Handles gleNewPropertyID.TextChanged
        EnableDisableMoveButton()
    End Sub

    ''' <summary>
    ''' Availability is reloaded only when the arrival date is validated, not on every edit, so the
    ''' list can lag behind the picker until focus leaves it.
    ''' </summary>
    Private Sub dteNewArrivalDate_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles dteNewArrivalDate.Validated
        LoadNewPropertyAvailability()

    End Sub

End Class
