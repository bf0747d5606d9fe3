' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.Grid.ViewInfo), built on System.Windows.Forms.
' What lies under a point of a grid (GridView.CalcHitInfo): the row handle, the column and the point.

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    Public Class GridHitInfo

        Public Sub New()
        End Sub

        Public Property Column As Global.DevExpress.XtraGrid.Columns.GridColumn
        Public Property HitPoint As Global.System.Drawing.Point
        Public Property InRow As Boolean
        Public Property RowHandle As Integer
    End Class

End Namespace
