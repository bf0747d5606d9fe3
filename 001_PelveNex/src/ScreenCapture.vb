Namespace ScreenShot

    ''' <summary>
    ''' Takes pictures of this program's own windows for printing. Each control draws itself into a
    ''' bitmap and its visible children are drawn over it in turn, so the picture does not depend on
    ''' what else is on screen.
    ''' </summary>
    Public Class ScreenCapture

        ''' <summary>
        ''' Returns the client area of the window with the given handle, or Nothing when the handle
        ''' belongs to no control of this program.
        ''' </summary>
        Public Function CaptureWindow(ByVal handle As IntPtr) As Image
            Dim Ctl As Control = Control.FromHandle(handle)
            If Ctl Is Nothing Then Return Nothing

            Dim Result As New Bitmap(Math.Max(1, Ctl.ClientSize.Width), Math.Max(1, Ctl.ClientSize.Height))
            Using g As Graphics = Graphics.FromImage(Result)
                ' The window is drawn so that its client area lands at the bitmap's origin.
                Dim Offset As Point = ClientOffset(Ctl)
                DrawControl(Ctl, g, New Point(-Offset.X, -Offset.Y))
            End Using
            Return Result
        End Function

        ''' <summary>
        ''' Draws Ctl with its top-left corner at WindowOrigin, then its visible children from the
        ''' back of the z-order to the front, each clipped to Ctl's client area.
        ''' </summary>
        Private Sub DrawControl(ByVal Ctl As Control, ByVal g As Graphics, ByVal WindowOrigin As Point)
            If Ctl.Width > 0 AndAlso Ctl.Height > 0 Then
                Using Bmp As New Bitmap(Ctl.Width, Ctl.Height)
                    Ctl.DrawToBitmap(Bmp, New Rectangle(0, 0, Ctl.Width, Ctl.Height))
                    g.DrawImage(Bmp, WindowOrigin)
                End Using
            End If

            Dim Offset As Point = ClientOffset(Ctl)
            Dim ClientOrigin As New Point(WindowOrigin.X + Offset.X, WindowOrigin.Y + Offset.Y)
            Dim State As Drawing2D.GraphicsState = g.Save()
            g.IntersectClip(New Rectangle(ClientOrigin, Ctl.ClientSize))
            For i As Integer = Ctl.Controls.Count - 1 To 0 Step -1
                Dim Child As Control = Ctl.Controls(i)
                If Child.Visible Then DrawControl(Child, g, New Point(ClientOrigin.X + Child.Left, ClientOrigin.Y + Child.Top))
            Next
            g.Restore(State)
        End Sub

        ''' <summary>
        ''' Where the client area starts inside the window, i.e. the width of the left border and
        ''' the height of the top border and caption.
        ''' </summary>
        Private Function ClientOffset(ByVal Ctl As Control) As Point
            Dim ClientOnScreen As Point = Ctl.PointToScreen(Point.Empty)
            Dim WindowOnScreen As Point = If(Ctl.Parent Is Nothing, Ctl.Location, Ctl.Parent.PointToScreen(Ctl.Location))
            Return New Point(ClientOnScreen.X - WindowOnScreen.X, ClientOnScreen.Y - WindowOnScreen.Y)
        End Function

    End Class

End Namespace
