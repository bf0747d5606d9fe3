' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' Holds the bar items of a form; a click on any of its items raises its ItemClick too.

Namespace DevExpress.XtraBars

    Public Class BarManager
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

        Public ReadOnly Property DockControls As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.BarDockControl)
        Public Property Form As Object
        Public ReadOnly Property Items As New Global.DevExpress.XtraBars.BarItemCollection(Me)
        Public Property MaxItemId As Integer
        Public ReadOnly Property RepositoryItems As New Global.DevExpress.XtraEditors.Repository.RepositoryItemCollection()
        Public Event ItemClick As Global.DevExpress.XtraBars.ItemClickEventHandler

        Friend Sub RaiseItemClick(ByVal e As Global.DevExpress.XtraBars.ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub
    End Class

End Namespace
