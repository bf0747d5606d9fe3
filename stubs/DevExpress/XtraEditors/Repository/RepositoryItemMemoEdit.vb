' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemMemoEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

        Public Sub New()
        End Sub

        Public ReadOnly Property AppearanceReadOnly As New Global.DevExpress.Utils.AppearanceObject()
        Public Property ScrollBars As Global.System.Windows.Forms.ScrollBars = Global.System.Windows.Forms.ScrollBars.Vertical
        Public Property WordWrap As Boolean = True
    End Class

End Namespace
