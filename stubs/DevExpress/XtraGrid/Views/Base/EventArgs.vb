' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.Base), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid.Views.Base

    Public Class CellValueChangedEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Column As Global.DevExpress.XtraGrid.Columns.GridColumn
        Public Property RowHandle As Integer
        Public Property Value As Object
    End Class

    Public Class ColumnEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Column As Global.DevExpress.XtraGrid.Columns.GridColumn

    End Class

    Public Class CustomColumnDataEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Column As Global.DevExpress.XtraGrid.Columns.GridColumn
        Public Property ListSourceRowIndex As Integer
        Public Property Value As Object
    End Class

    Public Class CustomColumnDisplayTextEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Column As Global.DevExpress.XtraGrid.Columns.GridColumn
        ''' <summary>
        ''' Starts empty in this stub; DevExpress sets it to the cell's formatted text before
        ''' raising the event, so a handler that leaves it alone keeps the usual text.
        ''' </summary>
        Public Property DisplayText As String = ""
        Public Property RowHandle As Integer
        Public Property Value As Object
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

    End Class

    Public Class InvalidRowExceptionEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property ErrorText As String = ""
        Public Property ExceptionMode As Global.DevExpress.XtraEditors.Controls.ExceptionMode
    End Class

    Public Class RowCellCustomDrawEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Appearance As Global.DevExpress.Utils.AppearanceObject = New Global.DevExpress.Utils.AppearanceObject()
        Public Property Bounds As Global.System.Drawing.Rectangle
        Public Property CellValue As Object
        Public Property Column As Global.DevExpress.XtraGrid.Columns.GridColumn
        Public Property DisplayText As String = ""
        Public Property Graphics As Global.System.Drawing.Graphics
        Public Property Handled As Boolean
        Public Property RowHandle As Integer
    End Class

    Public Class ValidateRowEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property ErrorText As String = ""
        Public Property RowHandle As Integer
        ''' <summary>
        ''' Valid is False until a handler sets it in this stub, unlike DevExpress, where it starts
        ''' True and handlers set it False to reject the row.
        ''' </summary>
        Public Property Valid As Boolean
    End Class

    Public Delegate Sub CellValueChangedEventHandler(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)

    Public Delegate Sub ColumnEventHandler(ByVal sender As Object, ByVal e As ColumnEventArgs)

    Public Delegate Sub CustomColumnDataEventHandler(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs)

    Public Delegate Sub CustomColumnDisplayTextEventHandler(ByVal sender As Object, ByVal e As CustomColumnDisplayTextEventArgs)

    Public Delegate Sub FocusedRowChangedEventHandler(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)

    Public Delegate Sub InvalidRowExceptionEventHandler(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs)

    Public Delegate Sub RowCellCustomDrawEventHandler(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs)

    Public Delegate Sub ValidateRowEventHandler(ByVal sender As Object, ByVal e As ValidateRowEventArgs)

End Namespace
