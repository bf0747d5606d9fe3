' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' The settings of a look-up editor: the rows it picks from (DataSource), the field shown (DisplayMember) and
' the field whose value becomes EditValue (ValueMember).

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemLookUpEditBase
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemPopupBase

        Private _dataSource As Object
        Private _displayMember As String = ""
        Private _valueMember As String = ""

        Public Sub New()
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(ByVal value As String)
                _displayMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(ByVal value As String)
                _valueMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        ' The rows of DataSource (a DataTable gives its default view's rows).
        Friend Function Rows() As Global.System.Collections.IList
            If _dataSource Is Nothing Then Return New Global.System.Collections.ArrayList()
            Return Global.System.Windows.Forms.ListBindingHelper.GetList(_dataSource, Nothing)
        End Function

        ' The fields of the rows.
        Friend Function Fields() As Global.System.ComponentModel.PropertyDescriptorCollection
            If _dataSource Is Nothing Then Return New Global.System.ComponentModel.PropertyDescriptorCollection(Nothing)
            Return Global.System.Windows.Forms.ListBindingHelper.GetListItemProperties(_dataSource)
        End Function

        Friend Function FieldValue(ByVal row As Object, ByVal field As String) As Object
            If row Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(field) Then Return row
            Dim p = Fields().Find(field, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function

        ' The row whose ValueMember field holds the value (Nothing when none does).
        Friend Function RowOfValue(ByVal value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is Global.System.DBNull Then Return Nothing
            Dim list = Rows()
            For Each row As Object In list
                Dim v = FieldValue(row, _valueMember)
                If Object.Equals(v, value) Then Return row
            Next
            For Each row As Object In list
                Dim v = FieldValue(row, _valueMember)
                If v IsNot Nothing AndAlso v.ToString() = value.ToString() Then Return row
            Next
            Return Nothing
        End Function
    End Class

End Namespace
