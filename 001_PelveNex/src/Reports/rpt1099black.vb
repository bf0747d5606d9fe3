''' <summary>
''' Form 1099-MISC, black copies: rpt1099red's layout.
''' </summary>
Public Class rpt1099black
    Inherits rpt1099red

End Class
