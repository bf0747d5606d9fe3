' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' The settings of a hyperlink editor; OpenLink is raised before its link is opened.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemHyperLinkEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

        Public Sub New()
        End Sub

        Public Event OpenLink As Global.DevExpress.XtraEditors.Controls.OpenLinkEventHandler

        Friend Sub RaiseOpenLink(ByVal editor As Object, ByVal e As Global.DevExpress.XtraEditors.Controls.OpenLinkEventArgs)
            RaiseEvent OpenLink(editor, e)
        End Sub
    End Class

End Namespace
