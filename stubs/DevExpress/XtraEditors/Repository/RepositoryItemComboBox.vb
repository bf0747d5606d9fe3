' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' The settings of a combo box: its list entries.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemComboBox
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemPopupBase

        Public Sub New()
            AddHandler Items.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub

        Public ReadOnly Property Items As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public Property Sorted As Boolean
    End Class

End Namespace
