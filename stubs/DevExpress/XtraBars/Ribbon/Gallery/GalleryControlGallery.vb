' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Ribbon.Gallery), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Ribbon.Gallery

    Public Class GalleryControlGallery

        Public Sub New()
        End Sub

    End Class

End Namespace
