' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars

    Public Class BarEditItem
        Inherits Global.DevExpress.XtraBars.BarItem

        Public Sub New()
        End Sub

        Public Property Edit As Global.DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property EditValue As Object
        Public Property Width As Integer
        Public Event EditValueChanged As Global.System.EventHandler
    End Class

End Namespace
