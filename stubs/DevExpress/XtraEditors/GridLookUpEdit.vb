' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A look-up editor whose drop-down shows the visible columns of Properties.View (in their order) at
' Properties.PopupFormSize.

Namespace DevExpress.XtraEditors

    Public Class GridLookUpEdit
        Inherits Global.DevExpress.XtraEditors.LookUpEditBase

        Public Sub New()
        End Sub

        Public Property AllowHtmlTextInToolTip As Global.DevExpress.Utils.DefaultBoolean
        Public Property IsLoading As Boolean
        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit)
            End Get
        End Property
        Public Property ToolTipIconType As Global.DevExpress.Utils.ToolTipIconType
        Public Property ToolTipTitle As String = ""

        ''' <summary>
        ''' The popup here is built only from field and caption pairs, so the view's formatting,
        ''' unbound expressions and events play no part. DevExpress shows the grid view itself in
        ''' the popup.
        ''' </summary>
        Protected Overrides Function PopupColumns() As Global.System.Collections.Generic.List(Of Global.System.Collections.Generic.KeyValuePair(Of String, String))
            Dim view = Properties.View
            If view Is Nothing Then Return MyBase.PopupColumns()
            Dim shown = view.Columns.Where(Function(c) c IsNot Nothing AndAlso c.Visible AndAlso Not String.IsNullOrEmpty(c.FieldName)).OrderBy(Function(c) c.VisibleIndex).ToList()
            If shown.Count = 0 Then Return MyBase.PopupColumns()
            Return shown.Select(Function(c) New Global.System.Collections.Generic.KeyValuePair(Of String, String)(c.FieldName, If(String.IsNullOrEmpty(c.Caption), c.FieldName, c.Caption))).ToList()
        End Function

        Protected Overrides Function PopupSize() As Global.System.Drawing.Size
            Dim size = Properties.PopupFormSize
            If size.Width <= 0 OrElse size.Height <= 0 Then Return Global.System.Drawing.Size.Empty
            Return size
        End Function
    End Class

End Namespace
