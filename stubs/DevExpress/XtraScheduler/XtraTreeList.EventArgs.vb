' Stand-in for the DevExpress WinForms suite (DevExpress.XtraTreeList), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use (the resources tree raises these).

Namespace DevExpress.XtraTreeList

    Public Class FocusedNodeChangedEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

    End Class

    Public Class GetCustomNodeCellStyleEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Appearance As Global.DevExpress.Utils.AppearanceObject = New Global.DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Node As New Global.DevExpress.XtraTreeList.GetCustomNodeCellStyleEventArgsNode()
    End Class

    ' The node (a resource of the resources tree) whose cell is being styled.
    Public Class GetCustomNodeCellStyleEventArgsNode
        ' The value of a field of the node's row.
        Public Function GetValue(ByVal columnID As Object) As Object
            If Resource Is Nothing Then Return Nothing
            Return Resource.FieldValue(Global.System.Convert.ToString(columnID))
        End Function
        Friend Property Resource As Global.DevExpress.XtraScheduler.Resource
    End Class

    Public Delegate Sub FocusedNodeChangedEventHandler(ByVal sender As Object, ByVal e As FocusedNodeChangedEventArgs)

    Public Delegate Sub GetCustomNodeCellStyleEventHandler(ByVal sender As Object, ByVal e As GetCustomNodeCellStyleEventArgs)

End Namespace
