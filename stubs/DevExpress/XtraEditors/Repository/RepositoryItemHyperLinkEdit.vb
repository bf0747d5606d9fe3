' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemHyperLinkEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

        Public Sub New()
        End Sub

        Public Event OpenLink As Global.DevExpress.XtraEditors.Controls.OpenLinkEventHandler
    End Class

End Namespace
