' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' The settings of an image combo box: entries pairing a value with the description shown (and an image index).

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemImageComboBox
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Sub New()
            AddHandler Items.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub

        Public Shadows ReadOnly Property Items As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.Controls.ImageComboBoxItem)
        Public Property LargeImages As Global.DevExpress.Utils.ImageCollection
        Public Property SmallImages As Global.DevExpress.Utils.ImageCollection
    End Class

End Namespace
