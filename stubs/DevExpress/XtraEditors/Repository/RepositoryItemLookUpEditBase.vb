' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemLookUpEditBase
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemPopupBase

        Public Sub New()
        End Sub

        Public Property DataSource As Object
        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""
    End Class

End Namespace
