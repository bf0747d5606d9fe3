''' <summary>
''' The property's secure details: its row of PropertyDetails (GetPropertyDetails' full report),
''' its secure items under it (relation Items).
''' </summary>
Public Class PropertyDetailReport

End Class
