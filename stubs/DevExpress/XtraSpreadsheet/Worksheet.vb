' Stand-in for the DevExpress WinForms suite (DevExpress.Spreadsheet), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Spreadsheet

    Public Class Worksheet

        Public Sub New()
        End Sub

        Public Function Cells(ParamArray args As Object()) As Object
            Return Nothing
        End Function
    End Class

End Namespace
