' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Columns), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid.Columns

    Public Class GridColumnSortInfo

        Public Sub New()
        End Sub

        Public Sub New(ByVal column As Global.DevExpress.XtraGrid.Columns.GridColumn, ByVal sortOrder As Global.DevExpress.Data.ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub

        Public Property Column As Global.DevExpress.XtraGrid.Columns.GridColumn
        Public Property SortOrder As Global.DevExpress.Data.ColumnSortOrder

    End Class

End Namespace
