' Paints each day cell of a date navigator from the bookings in dsBookings. The draw handler asks
' CheckAvailable for a status code per date, draws the matching image and then writes the day
' number over it. dsBookings must hold a "bookings" table with datefrom, dateto and Cancelled
' columns before the navigator first draws.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraScheduler
Imports System.Drawing


Public Class ReportAvailabilityCalendar

    Public dsBookings As DataSet

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub DateNavigator1_CustomDrawDayNumberCell(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventArgs) Handles DateNavigator1.CustomDrawDayNumberCell

        Dim mysf As StringFormat
        Dim mytxt As String = ""

        With Me

            ' Status 0 draws no image, so only the number appears.
            Select Case .CheckAvailable(e.Date.Date)
                Case Is = 0

                Case Is = 1
                    e.Graphics.DrawImage(My.Resources.arrive, e.Bounds)

                Case Is = 2
                    e.Graphics.DrawImage(My.Resources.depart, e.Bounds)

                Case Is = 3
                    e.Graphics.DrawImage(My.Resources.sameday, e.Bounds)

                Case Is = 4
                    e.Graphics.DrawImage(My.Resources.booked, e.Bounds)

            End Select

            mysf = New StringFormat
            mysf.Alignment = StringAlignment.Center

            If e.Date.DayOfWeek = DayOfWeek.Saturday Or e.Date.DayOfWeek = DayOfWeek.Sunday Then
                e.Graphics.DrawString(e.Date.Day.ToString, e.Style.Font, Brushes.Red, e.Bounds, mysf)
            Else
                e.Graphics.DrawString(e.Date.Day.ToString, e.Style.Font, Brushes.Black, e.Bounds, mysf)
            End If
            mysf.Dispose()
            ' Marks the cell as drawn, so the control's default painting does not cover the image
            ' and number.
            e.Handled = True
        End With

    End Sub

    ''' <summary>
    ''' Returns 4 when the date lies strictly inside a booking. Otherwise it adds 1 for each booking
    ''' starting that day and 2 for each ending, so bookings for the 3rd–5th and the 5th–8th give
    ''' 2+1=3 on the 5th.
    ''' </summary>
    Public Function CheckAvailable(ByVal TestDate As Date) As Integer

        Dim AvailStatus As Integer = 0

        With Me
            For Each mycheck As DataRow In .dsBookings.Tables("bookings").Rows

                Dim myFrom As Date = mycheck.Item("datefrom")
                myFrom = myFrom.Date

                Dim myTo As Date = mycheck.Item("dateto")
                myTo = myTo.Date

                ' Rows whose Cancelled value is not 0 are skipped.
                If mycheck.Item("Cancelled") = 0 Then

                    If TestDate > myFrom And TestDate < myTo Then
                        AvailStatus = 4
                        Exit For
                    End If
                    If myFrom = TestDate Then AvailStatus = AvailStatus + 1
                    If myTo = TestDate Then AvailStatus = AvailStatus + 2
                End If
            Next
        End With
        Return AvailStatus
    End Function

End Class
