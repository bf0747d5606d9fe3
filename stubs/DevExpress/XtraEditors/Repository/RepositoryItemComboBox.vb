' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemComboBox
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemPopupBase

        Public Sub New()
        End Sub

        Public ReadOnly Property Items As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public Property Sorted As Boolean
    End Class

End Namespace
