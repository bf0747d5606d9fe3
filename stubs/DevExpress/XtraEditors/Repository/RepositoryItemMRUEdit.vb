' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' The settings of a most-recently-used list editor; the list can be saved to and loaded from an XML file.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemMRUEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Sub New()
        End Sub

        Public Property MaxItemCount As Integer = 10

        ' Replaces the entries with those in the file (an <Items> element of <Item> elements).
        Public Sub LoadItemsFromXml(ByVal fileName As String)
            Dim doc = Global.System.Xml.Linq.XDocument.Load(fileName)
            Items.Clear()
            For Each element In doc.Root.Elements("Item")
                Items.Add(element.Value)
            Next
        End Sub

        Public Sub SaveItemsToXml(ByVal fileName As String)
            Dim root As New Global.System.Xml.Linq.XElement("Items")
            For Each item As Object In Items
                root.Add(New Global.System.Xml.Linq.XElement("Item", If(item Is Nothing, "", item.ToString())))
            Next
            Dim doc As New Global.System.Xml.Linq.XDocument(root)
            doc.Save(fileName)
        End Sub
    End Class

End Namespace
