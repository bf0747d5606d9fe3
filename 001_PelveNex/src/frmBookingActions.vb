''' <summary>
''' Shows a booking's action log in a grid and posts dated comments to it. Setting BookingID puts
''' today's date in the date editor and reloads the grid from the service. A new comment is sent for
''' the current BookingID, then the grid reloads. Errors appear in a message box.
''' </summary>
Public Class frmBookingActions

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal BID As Integer)
        Me.New()
        ' IDs of zero or below are ignored, so BookingID stays zero and nothing loads.
        If BID > 0 Then
            Me.BookingID = BID
        End If
    End Sub
    Private _BookingID As Integer
    Public Property BookingID() As Integer
        Get
            Return _BookingID
        End Get
        Set(ByVal value As Integer)
            _BookingID = value
            ' The date resets on every assignment, so switching bookings discards a date the user
            ' picked.
            dtAddBookingComment.EditValue = Date.Now.Date
            Me.GetBookingActions()
        End Set
    End Property
    Public Sub GetBookingActions()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim ds As DataSet = General.VS.GetBookingActions(General.Username, General.Password, General.UserID, Me.BookingID)
            ' Only the first table of the returned DataSet is bound.
            Me.gridBookingActions.DataSource = ds.Tables(0)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub btnAddBookingComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddBookingComment.Click
        AddBookingComment()
    End Sub
    Public Sub AddBookingComment()
        If General.DemoMode = True Then Exit Sub
        Try
            Dim str As String = txtAddBookingComment.Text.ToString.Trim
            ' Whitespace-only text counts as empty, so nothing is sent.
            If str = "" Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Dim s As String = General.VS.WebAddBookingAction(General.Username, General.Password, General.UserID, Me.BookingID, General.ConvertDateKindToUnspecified(CDate(dtAddBookingComment.EditValue)), str)
            Me.GetBookingActions()
            ' The text is cleared only after posting and reloading succeed, so on error the typed
            ' comment remains.
            txtAddBookingComment.Text = ""
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
