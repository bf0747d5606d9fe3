' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' The settings of an editor with a drop-down.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemPopupBase
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

        Public Sub New()
        End Sub

        Public Property DropDownRows As Integer = 7
    End Class

End Namespace
