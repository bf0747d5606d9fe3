' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A look-up editor: EditValue is the ValueMember value of a row of Properties.DataSource and the text shows
' that row's DisplayMember value (NullText when there is none). The drop-down lists the rows in a grid; a
' pick (click, double click or Enter) sets EditValue and raises EditValueChanged.

Namespace DevExpress.XtraEditors

    Public Class LookUpEditBase
        Inherits Global.DevExpress.XtraEditors.PopupBaseEdit

        Public Sub New()
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase)
            End Get
        End Property

        Protected Overrides Function TextEditorDisabled() As Boolean
            ' Typing is always disabled in this stub, while DevExpress's lookup editors accept
            ' typed text by default to search for or complete a row.
            Return True
        End Function

        Protected Overrides Function DisplayText(ByVal value As Object) As String
            If IsNullValue(value) Then Return Properties.NullText
            Return MyBase.DisplayText(value)
        End Function

        Protected Overrides Function FormatForDisplay(ByVal value As Object) As String
            Dim row = Properties.RowOfValue(value)
            If row Is Nothing Then Return If(Properties.DataSource Is Nothing, MyBase.FormatForDisplay(value), "")
            Dim shown = Properties.FieldValue(row, If(Properties.DisplayMember <> "", Properties.DisplayMember, Properties.ValueMember))
            Return If(IsNullValue(shown), "", shown.ToString())
        End Function

        ' The columns of the drop-down: field name and caption.
        Protected Overridable Function PopupColumns() As Global.System.Collections.Generic.List(Of Global.System.Collections.Generic.KeyValuePair(Of String, String))
            Dim list As New Global.System.Collections.Generic.List(Of Global.System.Collections.Generic.KeyValuePair(Of String, String))
            Dim field = If(Properties.DisplayMember <> "", Properties.DisplayMember, Properties.ValueMember)
            If field <> "" Then
                list.Add(New Global.System.Collections.Generic.KeyValuePair(Of String, String)(field, field))
            Else
                For Each p As Global.System.ComponentModel.PropertyDescriptor In Properties.Fields()
                    list.Add(New Global.System.Collections.Generic.KeyValuePair(Of String, String)(p.Name, p.DisplayName))
                Next
            End If
            Return list
        End Function

        ' The size of the drop-down (Nothing/empty: fitted to the rows).
        Protected Overridable Function PopupSize() As Global.System.Drawing.Size
            Return Global.System.Drawing.Size.Empty
        End Function

        Protected Overrides Function CreatePopupControl() As Global.System.Windows.Forms.Control
            Dim grid As New Global.System.Windows.Forms.DataGridView() With {
                .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False,
                .RowHeadersVisible = False, .SelectionMode = Global.System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect,
                .MultiSelect = False, .BorderStyle = Global.System.Windows.Forms.BorderStyle.None,
                .AutoSizeColumnsMode = Global.System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill,
                .BackgroundColor = Global.System.Drawing.SystemColors.Window}
            Dim columns = PopupColumns()
            For Each c In columns
                grid.Columns.Add(c.Key, c.Value)
            Next
            grid.ColumnHeadersVisible = columns.Count > 1
            Dim rows = Properties.Rows()
            Dim current = Properties.RowOfValue(EditValue)
            For Each row As Object In rows
                Dim cells = columns.Select(Function(c) Properties.FieldValue(row, c.Key)).ToArray()
                Dim index = grid.Rows.Add(cells)
                grid.Rows(index).Tag = row
                If row Is current Then grid.Rows(index).Selected = True
            Next
            Dim size = PopupSize()
            If size.IsEmpty Then
                ' The drop-down fits at most 12 rows in this stub, while DevExpress sizes it by
                ' Properties.DropDownRows, which is 7 by default.
                Dim visibleRows = Math.Max(1, Math.Min(rows.Count, 12))
                size = New Global.System.Drawing.Size(Math.Max(Width, 120 * columns.Count), visibleRows * grid.RowTemplate.Height + If(grid.ColumnHeadersVisible, grid.ColumnHeadersHeight, 0) + 4)
            End If
            grid.Size = size
            Dim pick = Sub(rowIndex As Integer)
                           If rowIndex < 0 OrElse rowIndex >= grid.Rows.Count Then Return
                           Dim picked = grid.Rows(rowIndex).Tag
                           EditValue = Properties.FieldValue(picked, Properties.ValueMember)
                           ClosePopup()
                       End Sub
            AddHandler grid.CellClick, Sub(s, e) pick(e.RowIndex)
            AddHandler grid.KeyDown, Sub(s, e)
                                         If e.KeyCode = Global.System.Windows.Forms.Keys.Enter AndAlso grid.CurrentRow IsNot Nothing Then
                                             e.Handled = True
                                             pick(grid.CurrentRow.Index)
                                         End If
                                     End Sub
            Return grid
        End Function
    End Class

End Namespace
