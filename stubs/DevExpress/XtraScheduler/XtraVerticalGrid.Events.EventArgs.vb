' Stand-in for the DevExpress WinForms suite (DevExpress.XtraVerticalGrid.Events), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraVerticalGrid.Events

    Public Class DragRowEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Effect As Global.DevExpress.XtraVerticalGrid.RowDragEffect
    End Class

End Namespace
