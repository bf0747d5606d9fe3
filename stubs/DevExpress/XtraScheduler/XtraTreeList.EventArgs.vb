' Stand-in for the DevExpress WinForms suite (DevExpress.XtraTreeList), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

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

    Public Class GetCustomNodeCellStyleEventArgsNode
        Public Function GetValue(ParamArray args As Object()) As Object
            Return Nothing
        End Function
    End Class

    Public Delegate Sub FocusedNodeChangedEventHandler(ByVal sender As Object, ByVal e As FocusedNodeChangedEventArgs)

    Public Delegate Sub GetCustomNodeCellStyleEventHandler(ByVal sender As Object, ByVal e As GetCustomNodeCellStyleEventArgs)

End Namespace
