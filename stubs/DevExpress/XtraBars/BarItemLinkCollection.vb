' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' The item links of a ribbon page group, status bar, toolbar, popup menu or button group; it tells its owner when it changes.

Namespace DevExpress.XtraBars

    Public Class BarItemLinkCollection
        Inherits Global.DevExpress.Utils.DXCollection(Of BarItem)

        Friend Event Changed As Global.System.EventHandler

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BarItem)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As BarItem)
            MyBase.SetItem(index, item)
            RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
        End Sub

    End Class

    ' The items of a bar manager or ribbon: each item added learns its manager, whose ItemClick it raises too.
    Public Class BarItemCollection
        Inherits Global.DevExpress.Utils.DXCollection(Of BarItem)

        Private ReadOnly _owner As Object

        Public Sub New(ByVal owner As Object)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BarItem)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.Owner = _owner
        End Sub

    End Class

End Namespace
