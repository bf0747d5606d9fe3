''' <summary>
''' The user's own reports: an empty report whose layout is loaded from / saved to a .repx file.
''' </summary>
Public Class CustomReport

End Class
