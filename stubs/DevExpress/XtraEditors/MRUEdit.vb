' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A combo box that puts each newly entered text at the top of its list (keeping Properties.MaxItemCount).

Namespace DevExpress.XtraEditors

    Public Class MRUEdit
        Inherits Global.DevExpress.XtraEditors.ComboBoxEdit

        Public Sub New()
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemMRUEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemMRUEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemMRUEdit)
            End Get
        End Property

        Protected Overrides Sub OnValidated(ByVal e As Global.System.EventArgs)
            Dim text = Me.Text
            If text <> "" Then
                Dim items = Properties.Items
                Dim existing = items.IndexOf(text)
                If existing <> 0 Then
                    If existing > 0 Then items.RemoveAt(existing)
                    items.Insert(0, text)
                    While Properties.MaxItemCount > 0 AndAlso items.Count > Properties.MaxItemCount
                        items.RemoveAt(items.Count - 1)
                    End While
                End If
            End If
            MyBase.OnValidated(e)
        End Sub
    End Class

End Namespace
