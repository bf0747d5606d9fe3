''' <summary>
''' A check paying several invoices: the check as CheckPrinting lays it out, then two stub copies
''' listing up to 20 paid invoices in XrTable1-4 (filled by the caller); lblWarning replaces the
''' tables when BatchCheckOverflowPage lists them instead.
''' </summary>
Public Class BatchCheckPrinting

End Class
