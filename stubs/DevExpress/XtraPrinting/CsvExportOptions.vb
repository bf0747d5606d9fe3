' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPrinting), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraPrinting

    Public Class CsvExportOptions

        Public Sub New()
        End Sub

        Public Property QuoteStringsWithSeparators As Boolean
    End Class

End Namespace
