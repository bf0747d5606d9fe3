' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemLookUpEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase

        Public Sub New()
        End Sub

        Public ReadOnly Property Columns As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.Controls.LookUpColumnInfo)
    End Class

End Namespace
