' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking2010.Views), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Docking2010.Views

    Public Class QueryControlEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Control As Object
    End Class

    Public Delegate Sub QueryControlEventHandler(ByVal sender As Object, ByVal e As QueryControlEventArgs)

End Namespace
