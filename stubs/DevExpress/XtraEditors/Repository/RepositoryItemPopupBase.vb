' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemPopupBase
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

        Public Sub New()
        End Sub

        Public Property DropDownRows As Integer
        Public Event CustomDisplayText As Global.DevExpress.XtraEditors.Controls.CustomDisplayTextEventHandler
    End Class

End Namespace
