' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' A group of buttons: its links are shown side by side where the group is linked.

Namespace DevExpress.XtraBars

    Public Class BarButtonGroup
        Inherits Global.DevExpress.XtraBars.BarItem

        Public Sub New()
        End Sub

        Public ReadOnly Property ItemLinks As New Global.DevExpress.XtraBars.BarItemLinkCollection()

        Friend Overrides Function CreateViews(ByVal inMenu As Boolean) As Global.System.Collections.Generic.IEnumerable(Of ToolStripItem)
            Dim views As New Global.System.Collections.Generic.List(Of ToolStripItem)
            For Each item As BarItem In ItemLinks
                If item IsNot Nothing Then views.AddRange(item.CreateViews(inMenu))
            Next
            Return views
        End Function
    End Class

End Namespace
