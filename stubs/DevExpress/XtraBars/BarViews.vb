' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' Builds the tool strip items for a list of item links (used by the ribbon, status bar, popup menus and sub items).

Namespace DevExpress.XtraBars

    Friend Module BarViews

        ' Adds the views of the linked items; a link with BeginGroup gets a separator before it.
        Friend Sub AddLinks(ByVal target As ToolStripItemCollection, ByVal persist As Global.System.Collections.Generic.IEnumerable(Of LinkPersistInfo), ByVal links As Global.System.Collections.Generic.IEnumerable(Of BarItem), ByVal inMenu As Boolean)
            If persist IsNot Nothing Then
                For Each info As LinkPersistInfo In persist
                    If info Is Nothing OrElse info.Item Is Nothing Then Continue For
                    If info.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                    AddItem(target, info.Item, inMenu)
                Next
            End If
            If links IsNot Nothing Then
                For Each item As BarItem In links
                    AddItem(target, item, inMenu)
                Next
            End If
        End Sub

        Friend Sub AddItem(ByVal target As ToolStripItemCollection, ByVal item As BarItem, ByVal inMenu As Boolean)
            If item Is Nothing Then Return
            For Each view As ToolStripItem In item.CreateViews(inMenu)
                target.Add(view)
            Next
        End Sub

        ' Disposes the items of a strip before it is built again, so the bar items forget them.
        Friend Sub ClearItems(ByVal target As ToolStripItemCollection)
            Dim old As New Global.System.Collections.Generic.List(Of ToolStripItem)
            For Each view As ToolStripItem In target
                old.Add(view)
            Next
            target.Clear()
            For Each view As ToolStripItem In old
                Dim menuItem = TryCast(view, ToolStripDropDownItem)
                If menuItem IsNot Nothing Then ClearItems(menuItem.DropDownItems)
                view.Dispose()
            Next
        End Sub

        ' Reads a property by name from an object whose type another part of the stand-in owns.
        Friend Function GetValue(ByVal target As Object, ByVal name As String) As Object
            If target Is Nothing Then Return Nothing
            Dim p = target.GetType().GetProperty(name)
            If p Is Nothing Then Return Nothing
            Return p.GetValue(target, Nothing)
        End Function

    End Module

End Namespace
