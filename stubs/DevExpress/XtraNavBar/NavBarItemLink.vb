' Stand-in for the DevExpress WinForms suite (DevExpress.XtraNavBar), built on System.Windows.Forms.
' A link to a NavBarItem inside a group; its caption and name are its item's.

Namespace DevExpress.XtraNavBar

    Public Class NavBarItemLink
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(ByVal item As Global.DevExpress.XtraNavBar.NavBarItem)
            Me.New()
            Me.Item = item
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property Item As Global.DevExpress.XtraNavBar.NavBarItem
        Public Property Group As Global.DevExpress.XtraNavBar.NavBarGroup

        Public ReadOnly Property Caption As String
            Get
                Return If(Item Is Nothing, "", Item.Caption)
            End Get
        End Property

        Public ReadOnly Property ItemName As String
            Get
                Return If(Item Is Nothing, "", Item.Name)
            End Get
        End Property
    End Class

End Namespace
