' Stand-in for the DevExpress WinForms suite (DevExpress.XtraNavBar.ViewInfo), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraNavBar.ViewInfo

    Public Class NavBarDragDropEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Data As Global.System.Windows.Forms.IDataObject
        Public Property Effect As Global.System.Windows.Forms.DragDropEffects
        Public Property Group As Global.DevExpress.XtraNavBar.NavBarGroup
    End Class

    Public Delegate Sub NavBarDragDropEventHandler(ByVal sender As Object, ByVal e As NavBarDragDropEventArgs)

End Namespace
