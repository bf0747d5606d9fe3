' Stand-in for the DevExpress WinForms suite (DevExpress.XtraNavBar), built on System.Windows.Forms.

Namespace DevExpress.XtraNavBar

    ' The links of a NavBarGroup; adding an item makes a link to it.
    Public Class NavBarItemLinkCollection
        Inherits Global.DevExpress.Utils.DXCollection(Of NavBarItemLink)

        Public Overloads Function Add(ByVal item As NavBarItem) As NavBarItemLink
            Dim link As New NavBarItemLink(item)
            Add(link)
            Return link
        End Function

    End Class

End Namespace
