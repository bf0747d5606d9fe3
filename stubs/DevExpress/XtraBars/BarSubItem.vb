' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' A sub menu: its links (LinksPersistInfo) drop down when it is opened.

Namespace DevExpress.XtraBars

    Public Class BarSubItem
        Inherits Global.DevExpress.XtraBars.BarItem

        Public Sub New()
        End Sub

        Public ReadOnly Property LinksPersistInfo As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.LinkPersistInfo)

        Friend Overrides Function CreateViews(ByVal inMenu As Boolean) As Global.System.Collections.Generic.IEnumerable(Of ToolStripItem)
            Dim view As ToolStripDropDownItem
            If inMenu Then
                view = New ToolStripMenuItem()
            Else
                view = New ToolStripDropDownButton() With {.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText}
            End If
            ' The links are read each time it opens, so links added later show too.
            view.DropDownItems.Add(New ToolStripMenuItem(" "))
            AddHandler view.DropDownOpening,
                Sub(sender, e)
                    BarViews.ClearItems(view.DropDownItems)
                    BarViews.AddLinks(view.DropDownItems, LinksPersistInfo, Nothing, True)
                    PerformClick()
                End Sub
            Return New ToolStripItem() {Track(view)}
        End Function
    End Class

End Namespace
