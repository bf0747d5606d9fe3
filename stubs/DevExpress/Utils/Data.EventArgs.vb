' Stand-in for the DevExpress WinForms suite (DevExpress.Data), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Data

    Public Class SelectionChangedEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

    End Class

    Public Delegate Sub SelectionChangedEventHandler(ByVal sender As Object, ByVal e As SelectionChangedEventArgs)

End Namespace
