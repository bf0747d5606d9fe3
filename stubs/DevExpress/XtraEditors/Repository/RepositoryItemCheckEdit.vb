' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemCheckEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItem

        Public Sub New()
        End Sub

        Public Property AllowGrayed As Boolean = True
        Public Property Caption As String = ""
        Public Property CheckStyle As Global.DevExpress.XtraEditors.Controls.CheckStyles
        Public Property DisplayValueChecked As String = ""
        Public Property DisplayValueUnchecked As String = ""
        Public Property ExportMode As Global.DevExpress.XtraEditors.Repository.ExportMode
        Public Property NullStyle As Global.DevExpress.XtraEditors.Controls.StyleIndeterminate
        Public Property PictureChecked As Global.System.Drawing.Image
        Public Property PictureUnchecked As Global.System.Drawing.Image
        Public Property RadioGroupIndex As Integer
        Public Property ValueChecked As Object
        Public Property ValueGrayed As Object
        Public Property ValueUnchecked As Object
    End Class

End Namespace
