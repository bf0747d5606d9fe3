''' <summary>
''' Form 1042-S for each selected owner (rows of VS.Get1099And1042Report with Selected set by the
''' caller), one per page; the caller sets the form image as the watermark.
''' </summary>
Public Class rpt1042

End Class
