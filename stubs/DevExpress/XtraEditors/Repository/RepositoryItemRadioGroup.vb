' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' The settings of a radio group: its items and the number of columns they are laid out in.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemRadioGroup
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItem

        Public Sub New()
            AddHandler Items.Changed, Sub(s, e)
                                          For Each item In Items
                                              If item IsNot Nothing Then item.Owner = Me
                                          Next
                                          OnPropertiesChanged()
                                      End Sub
        End Sub

        Public Property Columns As Integer
        Public ReadOnly Property Items As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.Controls.RadioGroupItem)
    End Class

End Namespace
