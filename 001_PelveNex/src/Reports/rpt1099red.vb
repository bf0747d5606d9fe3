''' <summary>
''' Form 1099-MISC (box 1, rents) for each selected owner (rows of VS.Get1099And1042Report with
''' Selected set by the caller), two to a page. rpt1099black prints the same form.
''' </summary>
Public Class rpt1099red

End Class
