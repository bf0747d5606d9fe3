' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Utils

    Public Class LayoutAllowEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Allow As Boolean = True
        Public Property PreviousVersion As Integer
    End Class

    Public Class ToolTipControllerShowEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property SuperTip As Global.DevExpress.Utils.SuperToolTip
    End Class

    Public Delegate Sub LayoutAllowEventHandler(ByVal sender As Object, ByVal e As LayoutAllowEventArgs)

    Public Delegate Sub ToolTipControllerShowEventHandler(ByVal sender As Object, ByVal e As ToolTipControllerShowEventArgs)

End Namespace
