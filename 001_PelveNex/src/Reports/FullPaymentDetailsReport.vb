''' <summary>
''' Payments received in the period (VS.Report_FullPaymentDetails), by payment date.
''' </summary>
Public Class FullPaymentDetailsReport

End Class
