' Stand-in for the DevExpress WinForms suite (DevExpress.XtraRichEdit.Design), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraRichEdit.Design

    Public Class RepositoryItemRichEditFontSizeEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Sub New()
        End Sub

        Public Property Control As Global.DevExpress.XtraRichEdit.RichEditControl
    End Class

End Namespace
