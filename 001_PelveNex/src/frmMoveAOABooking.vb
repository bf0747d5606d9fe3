''' <summary>
''' A dialog for moving one booking to another property. Setting SourceBookingID fetches the
''' booking's details and its candidate properties from the web service into d and BSProperties,
''' then fills the labels; SourcePropertyID must be set first, because that fetch passes it. The
''' Move button compares AOA ranks, asks for confirmation, rechecks availability and calls the move
''' service. On success DestinationPropertyID holds the chosen property and DialogResult is OK.
''' </summary>
Public Class frmMoveAOABooking

    ''' <summary>
    ''' Last fetched booking details, shared by the setter and the Move handler; Nothing until
    ''' SourceBookingID is first set.
    ''' </summary>
    Private d As CylavioWS.GetMoveAOABookingDetailsReturn
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Property SourcePropertyID As Integer
    Public Property DestinationPropertyID As Integer
    Public Property SourceBookingID As Integer
        Get
            Return _SourceBookingID
        End Get
        Set(value As Integer)
            _SourceBookingID = value

            ' Must run before the label updates, since they read d, which this call replaces.
            GetProperties(value)
            lblBookingID.Text = d.BookingID
            lblArrivalDate.Text = Format(d.ArrivalDate, "d")
            lblDepartureDate.Text = Format(d.DepartureDate, "d")
            lblGuestName.Text = d.GuestName
            lblBookingAOACategory.Text = d.BookingAOACategory
            lblCurrentPropertyName.Text = d.CurrentPropertyName
            lblCurrentAOACategory.Text = d.CurrentPropertyAOACategory
        End Set
    End Property
    Private _SourceBookingID As Integer
    Public Sub GetProperties(SourceBookingID As Integer)
        Me.Cursor = Cursors.WaitCursor
        d = General.VS.GetMoveAOABookingDetails(General.Username, General.Password, General.UserID, SourcePropertyID, SourceBookingID)
        ' Binds the first returned table; the PositionChanged handler then enables Move only while
        ' a row is current.
        BSProperties.DataSource = d.NewPropertyList.Tables(0)

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BSProperties_PositionChanged(sender As Object, e As EventArgs) Handles BSProperties.PositionChanged
        ' Position is -1 when the list is empty, which keeps Move disabled.
        btnMove.Enabled = BSProperties.Position >= 0
    End Sub

    Private Sub btnMove_Click(sender As Object, e As EventArgs) Handles btnMove.Click
        Dim Prompt = ""
        If BSProperties.Position >= 0 Then
            ' Each later check overwrites the prompt; for example, booking rank 2 against target
            ' rank 3 gives the higher-category message.
            If d.BookingAOARank < BSProperties.Current("AOARank") Then
                Prompt = "You are moving a booking to a higher AOA category." & vbCrLf & vbCrLf
            End If
            If d.BookingAOARank = BSProperties.Current("AOARank") Then
                Prompt = "You are moving a booking to the same AOA category." & vbCrLf & vbCrLf
            End If
            If d.BookingAOARank > BSProperties.Current("AOARank") Then
                Prompt = "You are moving a booking to a lower AOA category." & vbCrLf & vbCrLf
            End If
            ' Checked last so a rank of 0 on either side overrides any comparison result above.
            If d.BookingAOARank = 0 Or BSProperties.Current("AOARank") = 0 Then
                Prompt = "Unable to determine whether this is the same AOA category." & vbCrLf & vbCrLf
            End If
            Prompt += "Are you sure you would like to move this booking?"
            ' Only Yes proceeds; No and Cancel leave the dialog open with nothing changed.
            If General.MsgBoxDX(Prompt, "Move booking", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim PropertyID As Integer = BSProperties.Current("PropertyID")

                Me.Cursor = Cursors.WaitCursor
                ' Availability is rechecked right before moving because the list may be stale.
                Dim Availability As Boolean = General.VS.CheckAvailability(PropertyID, d.ArrivalDate, d.DepartureDate, 0, 0, False).Availability
                Me.Cursor = Cursors.Default
                If Availability = False Then
                    General.MsgBoxDX("This property now has an overlapping booking so cannot accommodate the selected booking", "Booking clash", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Reloads d and the property list for the same booking after a clash.
                    GetProperties(d.BookingID)
                Else
                    Me.Cursor = Cursors.WaitCursor
                    Dim MoveBookingReturn As String = General.VS.MoveBooking(General.Username, General.Password, General.UserID, SourcePropertyID, PropertyID, d.BookingID, General.ConvertDateKindToUnspecified(d.ArrivalDate), General.ConvertDateKindToUnspecified(d.DepartureDate), General.eUser.AccessControl.UserID, False)
                    Me.Cursor = Cursors.Default
                    ' An empty return means success; any text is shown as the error.
                    If MoveBookingReturn <> "" Then
                        General.MsgBoxDX("Error moving booking: " & MoveBookingReturn, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.DialogResult = Windows.Forms.DialogResult.No
                    Else
                        DestinationPropertyID = PropertyID
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End If

            End If
        End If

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Setting DialogResult closes a modally shown form.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
