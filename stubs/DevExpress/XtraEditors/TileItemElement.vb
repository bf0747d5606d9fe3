' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class TileItemElement

        Public Sub New()
        End Sub

        Public Property Image As Global.System.Drawing.Image
        Public Property [Text] As String = ""
        Public Property TextAlignment As Global.DevExpress.XtraEditors.TileItemContentAlignment
    End Class

End Namespace
