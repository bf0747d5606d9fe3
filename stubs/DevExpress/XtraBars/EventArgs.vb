' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars

    Public Class ItemClickEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Sub New(ByVal item As Global.DevExpress.XtraBars.BarItem)
            Me.Item = item
        End Sub

        Public Property Item As Global.DevExpress.XtraBars.BarItem
    End Class

    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

End Namespace
