' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemPictureEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItem

        Public Sub New()
        End Sub

        Public Property PictureInterpolationMode As Global.System.Drawing.Drawing2D.InterpolationMode
        Public Property ShowMenu As Boolean
        Public Property SizeMode As Global.DevExpress.XtraEditors.Controls.PictureSizeMode
    End Class

End Namespace
