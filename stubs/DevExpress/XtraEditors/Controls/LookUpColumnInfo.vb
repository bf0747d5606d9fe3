' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Controls), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Controls

    Public Class LookUpColumnInfo

        Public Sub New()
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer, ByVal formatType As Global.DevExpress.Utils.FormatType, ByVal formatString As String, ByVal visible As Boolean, ByVal alignment As Global.DevExpress.Utils.HorzAlignment, Optional ByVal sortOrder As Global.DevExpress.Data.ColumnSortOrder = Global.DevExpress.Data.ColumnSortOrder.None)
            Me.FieldName = fieldName
            Me.Caption = caption
            Me.Width = width
            Me.FormatType = formatType
            Me.FormatString = formatString
            Me.Visible = visible
            Me.Alignment = alignment
            Me.SortOrder = sortOrder
        End Sub

        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer
        Public Property FormatType As Global.DevExpress.Utils.FormatType
        Public Property FormatString As String
        Public Property Visible As Boolean = True
        Public Property Alignment As Global.DevExpress.Utils.HorzAlignment
        Public Property SortOrder As Global.DevExpress.Data.ColumnSortOrder

    End Class

End Namespace
