' Stand-in for the DevExpress WinForms suite (DevExpress.XtraMap), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraMap

    Public Class BingMapDataProvider

        Public Sub New()
        End Sub

        Public Property BingKey As String = ""
    End Class

End Namespace
