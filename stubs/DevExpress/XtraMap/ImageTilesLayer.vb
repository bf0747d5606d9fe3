' Stand-in for the DevExpress WinForms suite (DevExpress.XtraMap), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraMap

    Public Class ImageTilesLayer

        Public Sub New()
        End Sub

        Public Property DataProvider As Object
    End Class

End Namespace
