' Stand-in for the DevExpress WinForms suite (DevExpress.XtraNavBar), built on System.Windows.Forms.

Namespace DevExpress.XtraNavBar

    ' The links of a NavBarGroup; adding an item makes a link to it. Each link added learns its group.
    Public Class NavBarItemLinkCollection
        Inherits Global.DevExpress.Utils.DXCollection(Of NavBarItemLink)

        Private ReadOnly _group As NavBarGroup

        Public Sub New()
        End Sub

        Public Sub New(ByVal group As NavBarGroup)
            _group = group
        End Sub

        Public Overloads Function Add(ByVal item As NavBarItem) As NavBarItemLink
            Dim link As New NavBarItemLink(item)
            Add(link)
            Return link
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As NavBarItemLink)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing AndAlso _group IsNot Nothing Then item.Group = _group
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub

        Private Sub Changed()
            If _group IsNot Nothing Then _group.OnChanged()
        End Sub

    End Class

    ' The groups or items of a NavBarControl: each one added learns its control.
    Public Class NavBarElementCollection(Of T As NavBarElement)
        Inherits Global.DevExpress.Utils.DXCollection(Of T)

        Private ReadOnly _navBar As NavBarControl

        Public Sub New(ByVal navBar As NavBarControl)
            _navBar = navBar
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.NavBar = _navBar
            _navBar.RequestRebuild()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            _navBar.RequestRebuild()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _navBar.RequestRebuild()
        End Sub

    End Class

    ' What groups and items share: the NavBarControl that shows them, told of every change.
    Public MustInherit Class NavBarElement
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Friend Property NavBar As NavBarControl

        Friend Overridable Sub OnChanged()
            If NavBar IsNot Nothing Then NavBar.RequestRebuild()
        End Sub

    End Class

End Namespace
