' Stand-in for the DevExpress WinForms suite (DevExpress.XtraSpreadsheet.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraSpreadsheet.UI

    Public Class GalleryChangeStyleItem
        Inherits Global.DevExpress.XtraBars.BarButtonItem

        Public Sub New()
        End Sub

        Public ReadOnly Property Gallery As New Global.DevExpress.XtraSpreadsheet.UI.GalleryChangeStyleItemGallery()
    End Class

    Public Class GalleryChangeStyleItemGallery
        Public Property ColumnCount As Integer
        Public Property ImageSize As Global.System.Drawing.Size
        Public Property RowCount As Integer
    End Class

End Namespace
