' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemImageComboBox
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Sub New()
        End Sub

        Public Shadows ReadOnly Property Items As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.Controls.ImageComboBoxItem)
        Public Property LargeImages As Global.DevExpress.Utils.ImageCollection
        Public Property SmallImages As Global.DevExpress.Utils.ImageCollection
    End Class

End Namespace
