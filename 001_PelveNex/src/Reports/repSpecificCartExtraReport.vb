''' <summary>
''' Booked cart items of the chosen kinds: BookedServicesReport's layout.
''' </summary>
Public Class repSpecificCartExtraReport
    Inherits BookedServicesReport

End Class
