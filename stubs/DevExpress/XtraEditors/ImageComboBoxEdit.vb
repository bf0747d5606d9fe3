' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A combo box whose entries are ImageComboBoxItems: the Description is shown, the Value is EditValue.

Namespace DevExpress.XtraEditors

    Public Class ImageComboBoxEdit
        Inherits Global.DevExpress.XtraEditors.ComboBoxEdit

        Public Sub New()
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox)
            End Get
        End Property

        Protected Overrides Function ListItems() As Global.System.Collections.IList
            Return Properties.Items
        End Function
        Protected Overrides Function ItemValue(ByVal item As Object) As Object
            Dim entry = TryCast(item, Global.DevExpress.XtraEditors.Controls.ImageComboBoxItem)
            Return If(entry Is Nothing, item, entry.Value)
        End Function
        ''' <summary>
        ''' Only the text of an entry is given here, and no image is drawn for it. DevExpress shows
        ''' the item's image beside its description.
        ''' </summary>
        Protected Overrides Function ItemText(ByVal item As Object) As String
            Dim entry = TryCast(item, Global.DevExpress.XtraEditors.Controls.ImageComboBoxItem)
            If entry Is Nothing Then Return MyBase.ItemText(item)
            Return If(entry.Description, If(entry.Value Is Nothing, "", entry.Value.ToString()))
        End Function
    End Class

End Namespace
