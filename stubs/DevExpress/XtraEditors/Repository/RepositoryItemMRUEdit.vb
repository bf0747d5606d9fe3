' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemMRUEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Sub New()
        End Sub

        Public Function LoadItemsFromXml(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property MaxItemCount As Integer
        Public Function SaveItemsToXml(ParamArray args As Object()) As Object
            Return Nothing
        End Function
    End Class

End Namespace
