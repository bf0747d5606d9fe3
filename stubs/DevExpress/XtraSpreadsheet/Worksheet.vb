' Stand-in for the DevExpress WinForms suite (DevExpress.Spreadsheet), built on System.Windows.Forms.
' A worksheet: cells addressed by row and column (from 0) holding a value and a font style; the
' spreadsheet control showing the sheet redraws when a cell changes.

Namespace DevExpress.Spreadsheet

    Public Class Worksheet

        Friend ReadOnly Store As New Dictionary(Of Long, Cell)
        Friend Owner As Global.DevExpress.XtraSpreadsheet.SpreadsheetControl

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Cells is a method here that makes and keeps a cell on first use, while DevExpress
        ''' exposes Cells as a CellCollection property whose indexer takes the same row and column.
        ''' </summary>
        Public Function Cells(ByVal rowIndex As Integer, ByVal columnIndex As Integer) As Cell
            Dim key = CLng(rowIndex) << 20 Or columnIndex
            Dim c As Cell = Nothing
            If Not Store.TryGetValue(key, c) Then
                c = New Cell(Me, rowIndex, columnIndex)
                Store(key) = c
            End If
            Return c
        End Function

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.SheetChanged()
        End Sub

        Friend ReadOnly Property RowCount As Integer
            Get
                Return If(Store.Count = 0, 0, Store.Values.Where(Function(c) c.Value IsNot Nothing).Select(Function(c) c.RowIndex + 1).DefaultIfEmpty(0).Max())
            End Get
        End Property

        Friend ReadOnly Property ColumnCount As Integer
            Get
                Return If(Store.Count = 0, 0, Store.Values.Where(Function(c) c.Value IsNot Nothing).Select(Function(c) c.ColumnIndex + 1).DefaultIfEmpty(0).Max())
            End Get
        End Property

        Friend Sub Clear()
            Store.Clear()
            Changed()
        End Sub
    End Class

    Public Class Cell
        Private ReadOnly _sheet As Worksheet
        Private _value As Object

        Friend Sub New(ByVal sheet As Worksheet, ByVal rowIndex As Integer, ByVal columnIndex As Integer)
            _sheet = sheet
            Me.RowIndex = rowIndex
            Me.ColumnIndex = columnIndex
            Font = New CellFont(sheet)
        End Sub

        Friend ReadOnly RowIndex As Integer
        Friend ReadOnly ColumnIndex As Integer

        ''' <summary>
        ''' Value is a plain Object in this stub, while DevExpress types a cell's Value as
        ''' CellValue.
        ''' </summary>
        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal v As Object)
                _value = v
                _sheet.Changed()
            End Set
        End Property

        Public ReadOnly Property Font As CellFont
    End Class

    Public Class CellFont
        Private ReadOnly _sheet As Worksheet
        Private _style As SpreadsheetFontStyle

        Friend Sub New(ByVal sheet As Worksheet)
            _sheet = sheet
        End Sub

        Public Property FontStyle As SpreadsheetFontStyle
            Get
                Return _style
            End Get
            Set(ByVal value As SpreadsheetFontStyle)
                _style = value
                _sheet.Changed()
            End Set
        End Property
    End Class

End Namespace
