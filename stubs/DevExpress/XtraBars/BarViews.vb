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

        ' The caption a ready-made command item, page or group of the spreadsheet or rich edit bars shows when
        ' none is set: its command name, else its type name, in words ("FileNew" -> "File New").
        Friend Function CommandCaption(ByVal element As Object, ByVal commandName As String) As String
            Dim ns As String = element.GetType().Namespace
            If ns Is Nothing OrElse Not (ns.StartsWith("DevExpress.XtraSpreadsheet") OrElse ns.StartsWith("DevExpress.XtraRichEdit")) Then Return ""
            Dim name As String = If(commandName <> "", commandName, element.GetType().Name)
            For Each suffix As String In New String() {"RibbonPageGroup", "RibbonPage", "Item"}
                If name.EndsWith(suffix) AndAlso name.Length > suffix.Length Then name = name.Substring(0, name.Length - suffix.Length) : Exit For
            Next
            Return Global.System.Text.RegularExpressions.Regex.Replace(name, "(?<=[a-z])(?=[A-Z])", " ")
        End Function

        ' Reads a property by name from an object whose type another part of the stand-in owns.
        Friend Function GetValue(ByVal target As Object, ByVal name As String) As Object
            If target Is Nothing Then Return Nothing
            Dim p = target.GetType().GetProperty(name)
            If p Is Nothing Then Return Nothing
            Return p.GetValue(target, Nothing)
        End Function

    End Module

End Namespace
