''' <summary>
''' Bookings with due / overdue payments (VS.Report_PaymentsDue), by due date.
''' </summary>
Public Class PaymentsDue

End Class
