' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemProgressBar
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItem

        Public Sub New()
        End Sub

        Public Property PercentView As Boolean
    End Class

End Namespace
