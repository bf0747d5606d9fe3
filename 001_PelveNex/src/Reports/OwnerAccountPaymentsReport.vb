''' <summary>
''' Payments to / from owners in the period (VS.Report_OwnerPayments).
''' </summary>
Public Class OwnerAccountPaymentsReport

End Class
