' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemGridLookUpEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase

        Public Sub New()
        End Sub

        Public Property BestFitMode As Global.DevExpress.XtraEditors.Controls.BestFitMode
        Public Property PopupFormSize As Global.System.Drawing.Size
        Public Property PopupSizeable As Boolean
        Public ReadOnly Property RepositoryItems As New Global.DevExpress.XtraEditors.Repository.RepositoryItemCollection()
        Public Property View As Global.DevExpress.XtraGrid.Views.Grid.GridView
    End Class

End Namespace
