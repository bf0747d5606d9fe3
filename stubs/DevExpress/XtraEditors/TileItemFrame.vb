' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class TileItemFrame

        Public Sub New()
        End Sub

        Public Property Animation As Global.DevExpress.XtraEditors.TileItemContentAnimationType
        Public Property BackgroundImage As Global.System.Drawing.Image
        Public ReadOnly Property Elements As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.TileItemElement)
        Public Property Image As Global.System.Drawing.Image
        Public Property UseText As Boolean
    End Class

End Namespace
