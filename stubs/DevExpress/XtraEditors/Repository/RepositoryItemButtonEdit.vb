' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemButtonEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

        Public Sub New()
        End Sub

        Public ReadOnly Property Buttons As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.Controls.EditorButton)
        Public Property TextEditStyle As Global.DevExpress.XtraEditors.Controls.TextEditStyles
        Public Event ButtonClick As Global.DevExpress.XtraEditors.Controls.ButtonPressedEventHandler
    End Class

End Namespace
