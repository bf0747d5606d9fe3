' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler.UI

    Public Class RepositoryItemMonthEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Sub New()
        End Sub

    End Class

End Namespace
