' A dialog for finding a booking: the search fields (arrival and departure dates, guest name,
' property and booking ID) are passed to VS.GetBookingFinderBookingsList, and the first returned
' table is bound to the grid through BSBookings. Double-clicking a row or pressing OK stores that
' row's ID in SelectedBookingID and closes the form. If the form closes without a pick,
' SelectedBookingID keeps its default of 0, so the caller reads it after the dialog closes.
Imports DevExpress.XtraEditors.Controls

Public Class frmBookingPicker

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property MCUserID As Integer
    Public Property SelectedBookingID As Integer = 0

    Public Sub GetBookings()
        ' Each date goes to the service as "dd MMM yyyy" text, and an unset date becomes an empty
        ' string.
        Dim ArriveDate As String = If(dteArrive.EditValue Is Nothing, "", Format(dteArrive.EditValue, "dd MMM yyyy"))
        Dim DepartDate As String = If(dteDepart.EditValue Is Nothing, "", Format(dteDepart.EditValue, "dd MMM yyyy"))

        ' A Nothing or blank booking ID field is sent as 0.
        Dim BookingID As Integer = CInt(If(txtBookingID.EditValue Is Nothing OrElse txtBookingID.EditValue.ToString = "", 0, txtBookingID.EditValue.ToString))

        Me.Cursor = Cursors.WaitCursor
        ' After btnClear, the property EditValue is Nothing, which CInt turns into 0.
        Dim ds As DataSet = VS.GetBookingFinderBookingsList(Username, Password, UserID, ArriveDate, DepartDate, If(txtGuestName.EditValue Is Nothing, "", txtGuestName.EditValue.ToString), CInt(gleProperty.EditValue), BookingID)
        BSBookings.DataSource = ds.Tables(0)
        Me.Cursor = Cursors.Default

    End Sub

    Public Sub GetPropertyList()
        Me.Cursor = Cursors.WaitCursor
        ' The property list is fetched again each time the dropdown is about to open.
        Dim ds As DataSet = VS.GetPropertyList(Username, Password, UserID)
        With gleProperty
            .Properties.DataSource = ds.Tables(0)
        End With
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub gleProperty_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gleProperty.QueryPopUp
        GetPropertyList()
    End Sub

    Private Sub btnClear_Click(sender As System.Object, e As System.EventArgs) Handles btnClear.Click
        gleProperty.EditValue = Nothing
    End Sub

    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        GetBookings()
    End Sub

    Private Sub GridViewBookings_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GridViewBookings.DoubleClick
        SelectBooking()
    End Sub

    Public Sub SelectBooking()
        ' Position is -1 when the grid has no rows, so nothing is stored and the form stays open.
        If BSBookings.Position >= 0 Then
            SelectedBookingID = CInt(BSBookings.Current("ID"))
            Me.Close()
        End If
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        SelectBooking()
    End Sub

    Private Sub ckShowCancelled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckShowCancelled.CheckedChanged
        ' Unchecked shows only rows whose Cancelled column equals 0, and checked removes the
        ' filter.
        BSBookings.Filter = If(ckShowCancelled.Checked, "", "Cancelled = 0")
    End Sub

    Public Sub UpdateBookingCount()
        Dim bookingCount As Integer = GridViewBookings.RowCount
        ' A count of 1 gives "Displaying 1 booking", and 0 or 2 gives "bookings".
        lblBookingCount.Text = "Displaying " & bookingCount & " booking" & If(bookingCount <> 1, "s", "")
    End Sub


    Private Sub GridViewBookings_RowCountChanged(sender As Object, e As System.EventArgs) Handles GridViewBookings.RowCountChanged
        UpdateBookingCount()
    End Sub

    Private Sub dteArrive_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles dteArrive.EditValueChanged
        If dteArrive.EditValue Is Nothing Then
            ' Clearing the arrival date lifts the lower limit on the departure picker.
            dteDepart.Properties.MinValue = Date.MinValue
        Else
            dteDepart.Properties.MinValue = CType(dteArrive.EditValue, Date)
        End If
    End Sub

End Class
