' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' The settings of a checked combo box: its items, or (SetFlags) the flags of an enum type, each a checkable
' item whose values combine into the editor's value.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit

        Public Sub New()
            AddHandler Items.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub

        Public ReadOnly Property Items As New Global.DevExpress.XtraEditors.Controls.CheckedListBoxItemCollection()

        ' The enum type given to SetFlags (Nothing when the items are plain values).
        Friend FlagsType As Global.System.Type

        ' Fills the items with the single-bit values of a flags enum, named as declared.
        Public Sub SetFlags(ByVal enumType As Global.System.Type)
            FlagsType = enumType
            Items.Clear()
            For Each name As String In Global.System.Enum.GetNames(enumType)
                Dim value = Global.System.Enum.Parse(enumType, name)
                Dim bits = Global.System.Convert.ToInt64(value)
                If bits <> 0 AndAlso (bits And (bits - 1)) = 0 Then Items.Add(value, name)
            Next
        End Sub
    End Class

End Namespace
