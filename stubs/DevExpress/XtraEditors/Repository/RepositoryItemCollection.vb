' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.

Namespace DevExpress.XtraEditors.Repository

    ' The in-place editors a grid, bar manager or ribbon holds.
    Public Class RepositoryItemCollection
        Inherits Global.DevExpress.Utils.DXCollection(Of RepositoryItem)

        ' Adds a new editor of the kind named, e.g. "CheckEdit" makes a RepositoryItemCheckEdit.
        Public Overloads Function Add(ByVal editorName As String) As RepositoryItem
            Dim t = GetType(RepositoryItem).Assembly.GetType("DevExpress.XtraEditors.Repository.RepositoryItem" & editorName)
            If t Is Nothing Then t = GetType(RepositoryItem).Assembly.GetType("DevExpress.XtraEditors.Repository.RepositoryItem" & editorName.Replace("Edit", ""))
            If t Is Nothing Then Throw New Global.System.ArgumentException("Unknown editor: " & editorName)
            Dim item = CType(Global.System.Activator.CreateInstance(t), RepositoryItem)
            Add(item)
            Return item
        End Function

    End Class

End Namespace
