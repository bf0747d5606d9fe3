' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A look-up editor whose drop-down shows Properties.Columns (or the DisplayMember field).

Namespace DevExpress.XtraEditors

    Public Class LookUpEdit
        Inherits Global.DevExpress.XtraEditors.LookUpEditBase

        Public Sub New()
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
            End Get
        End Property

        ''' <summary>
        ''' With no visible columns the drop-down falls back to the DisplayMember, ValueMember or
        ''' every field; DevExpress creates a column for each data source field when Columns is
        ''' empty.
        ''' </summary>
        Protected Overrides Function PopupColumns() As Global.System.Collections.Generic.List(Of Global.System.Collections.Generic.KeyValuePair(Of String, String))
            Dim shown = Properties.Columns.Where(Function(c) c IsNot Nothing AndAlso c.Visible AndAlso Not String.IsNullOrEmpty(c.FieldName)).ToList()
            If shown.Count = 0 Then Return MyBase.PopupColumns()
            Return shown.Select(Function(c) New Global.System.Collections.Generic.KeyValuePair(Of String, String)(c.FieldName, If(String.IsNullOrEmpty(c.Caption), c.FieldName, c.Caption))).ToList()
        End Function
    End Class

End Namespace
