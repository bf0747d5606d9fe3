''' <summary>
''' The property's secure details (table PropertyDetails of GetPropertyDetails).
''' </summary>
Public Class PropertyDetailReport

End Class
