' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars

    Public Class PopupMenu
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Function HidePopup(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public ReadOnly Property ItemLinks As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.BarButtonItem)
        Public ReadOnly Property LinksPersistInfo As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.LinkPersistInfo)
        Public Property Manager As Global.DevExpress.XtraBars.BarManager
        Public Property MenuCaption As String = ""
        Public Property Name As String = ""
        Public Property ShowCaption As Boolean = True
        Public Function ShowPopup(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Event BeforePopup As Global.System.ComponentModel.CancelEventHandler
        Public Event Popup As Global.System.EventHandler
    End Class

End Namespace
