' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPrinting), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraPrinting

    Public Class CreateAreaEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

    End Class

    Public Delegate Sub CreateAreaEventHandler(ByVal sender As Object, ByVal e As CreateAreaEventArgs)

End Namespace
