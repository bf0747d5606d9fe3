' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Columns), built on System.Windows.Forms.
' The Columns and SortInfo collections of a view: they tell the view when they change so it re-reads its rows.

Namespace DevExpress.XtraGrid.Columns

    Public Class GridColumnCollection
        Inherits Global.DevExpress.Utils.DXCollection(Of GridColumn)

        Private ReadOnly _view As Global.DevExpress.XtraGrid.Views.Base.ColumnView

        Friend Sub New(ByVal view As Global.DevExpress.XtraGrid.Views.Base.ColumnView)
            _view = view
        End Sub

        ' Columns("Field") finds a column by its FieldName, then by its Name.
        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                For Each c In Me
                    If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                For Each c In Me
                    If String.Equals(c.Name, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumn)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.View = _view
            _view.OnColumnChanged(item, True)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As GridColumn)
            MyBase.SetItem(index, item)
            If item IsNot Nothing Then item.View = _view
            _view.OnColumnChanged(item, True)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim c = Me.Items(index)
            MyBase.RemoveItem(index)
            If c IsNot Nothing Then c.View = Nothing
            _view.OnColumnChanged(Nothing, True)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me
                If c IsNot Nothing Then c.View = Nothing
            Next
            MyBase.ClearItems()
            _view.OnColumnChanged(Nothing, True)
        End Sub

    End Class

    Public Class GridColumnSortInfoCollection
        Inherits Global.DevExpress.Utils.DXCollection(Of GridColumnSortInfo)

        Private ReadOnly _view As Global.DevExpress.XtraGrid.Views.Base.ColumnView

        Friend Sub New(ByVal view As Global.DevExpress.XtraGrid.Views.Base.ColumnView)
            _view = view
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumnSortInfo)
            MyBase.InsertItem(index, item)
            _view.OnColumnChanged(Nothing, True)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As GridColumnSortInfo)
            MyBase.SetItem(index, item)
            _view.OnColumnChanged(Nothing, True)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            _view.OnColumnChanged(Nothing, True)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _view.OnColumnChanged(Nothing, True)
        End Sub

    End Class

End Namespace
