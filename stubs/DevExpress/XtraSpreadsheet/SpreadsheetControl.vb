' Stand-in for the DevExpress WinForms suite (DevExpress.XtraSpreadsheet), built on System.Windows.Forms.
' A spreadsheet: its active worksheet's cells shown in a grid (columns A, B, ... and row numbers) where
' they can be edited; BeginUpdate/EndUpdate hold the redraw while cells are written; documents load from
' and save to comma-separated (.csv) or tab-separated text.

Namespace DevExpress.XtraSpreadsheet

    Public Class SpreadsheetControl
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Private ReadOnly _grid As New DataGridView() With {.Dock = DockStyle.Fill, .VirtualMode = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .BackgroundColor = SystemColors.Window, .RowHeadersWidth = 56}
        Private _sheet As Global.DevExpress.Spreadsheet.Worksheet
        Private _updating As Integer
        Private _bold As Font

        Public Sub New()
            Controls.Add(_grid)
            ActiveWorksheet = New Global.DevExpress.Spreadsheet.Worksheet()
            AddHandler _grid.CellValueNeeded, Sub(s, e)
                                                  Dim c = _sheet.Cells(e.RowIndex, e.ColumnIndex)
                                                  e.Value = c.Value
                                              End Sub
            AddHandler _grid.CellValuePushed, Sub(s, e)
                                                  _updating += 1
                                                  _sheet.Cells(e.RowIndex, e.ColumnIndex).Value = e.Value
                                                  _updating -= 1
                                              End Sub
            AddHandler _grid.CellFormatting, Sub(s, e)
                                                 If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
                                                 If _sheet.Cells(e.RowIndex, e.ColumnIndex).Font.FontStyle = Global.DevExpress.Spreadsheet.SpreadsheetFontStyle.Bold Then
                                                     If _bold Is Nothing Then _bold = New Font(_grid.Font, FontStyle.Bold)
                                                     e.CellStyle.Font = _bold
                                                 End If
                                             End Sub
            ShowSheet()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property ActiveWorksheet As Global.DevExpress.Spreadsheet.Worksheet
            Get
                Return _sheet
            End Get
            Set(ByVal value As Global.DevExpress.Spreadsheet.Worksheet)
                If _sheet IsNot Nothing Then _sheet.Owner = Nothing
                _sheet = If(value, New Global.DevExpress.Spreadsheet.Worksheet())
                _sheet.Owner = Me
                ShowSheet()
            End Set
        End Property

        Public Sub BeginUpdate()
            _updating += 1
        End Sub

        Public Sub EndUpdate()
            _updating = Math.Max(0, _updating - 1)
            If _updating = 0 Then ShowSheet()
        End Sub

        Friend Sub SheetChanged()
            If _updating = 0 Then ShowSheet()
        End Sub

        ' Sizes the grid to the used cells plus some empty ones and redraws it.
        Private Sub ShowSheet()
            ' The grid spans only the used cells plus 20 rows and at least 10 columns, unlike the
            ' DevExpress control, which shows the whole worksheet. For example, 3 used rows and 2
            ' used columns give 23 rows and 10 columns.
            Dim rows = _sheet.RowCount + 20, cols = Math.Max(_sheet.ColumnCount + 5, 10)
            If _grid.ColumnCount <> cols Then
                _grid.ColumnCount = cols
                For i = 0 To cols - 1
                    _grid.Columns(i).HeaderText = ColumnName(i)
                    _grid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                Next
            End If
            If _grid.RowCount <> rows Then _grid.RowCount = rows
            For i = 0 To rows - 1
                _grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Next
            _grid.Invalidate()
        End Sub

        Private Shared Function ColumnName(ByVal index As Integer) As String
            Dim name = ""
            index += 1
            While index > 0
                Dim m = (index - 1) Mod 26
                name = ChrW(65 + m) & name
                index = (index - m) \ 26
            End While
            Return name
        End Function

        ' Reads a comma-separated (.csv) or tab-separated file into a new active sheet.
        Public Sub LoadDocument(ByVal fileName As String)
            ' Any name that does not end in .csv is read as tab-separated text, and every field
            ' stays a string. The Options.Import cultures are ignored. The DevExpress control also
            ' loads workbook formats such as .xlsx.
            Dim sheet As New Global.DevExpress.Spreadsheet.Worksheet()
            Dim separator = If(fileName.EndsWith(".csv", StringComparison.OrdinalIgnoreCase), ","c, ControlChars.Tab)
            Dim r = 0
            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(fileName)
                parser.SetDelimiters(separator.ToString())
                parser.HasFieldsEnclosedInQuotes = True
                While Not parser.EndOfData
                    Dim fields = parser.ReadFields()
                    For c = 0 To fields.Length - 1
                        If fields(c) <> "" Then sheet.Cells(r, c).Value = fields(c)
                    Next
                    r += 1
                End While
            End Using
            ActiveWorksheet = sheet
        End Sub

        ' Writes the used cells as comma-separated (.csv) or tab-separated text.
        Public Sub SaveDocument(ByVal fileName As String)
            ' Only text is written, comma-separated for .csv and tab-separated otherwise. The
            ' Options.Export culture and value separator are ignored, whereas the DevExpress
            ' control can also save workbook formats such as .xlsx.
            Dim csv = fileName.EndsWith(".csv", StringComparison.OrdinalIgnoreCase)
            Dim sb As New Global.System.Text.StringBuilder()
            For r = 0 To _sheet.RowCount - 1
                Dim line As New List(Of String)
                For c = 0 To _sheet.ColumnCount - 1
                    Dim t = Convert.ToString(_sheet.Cells(r, c).Value)
                    If csv AndAlso t.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then t = """" & t.Replace("""", """""") & """"
                    If Not csv Then t = t.Replace(ControlChars.Tab, " "c)
                    line.Add(t)
                Next
                sb.AppendLine(String.Join(If(csv, ",", ControlChars.Tab), line))
            Next
            Global.System.IO.File.WriteAllText(fileName, sb.ToString(), Global.System.Text.Encoding.UTF8)
        End Sub

        Public Property MenuManager As Object
        Public ReadOnly Property Options As New Global.DevExpress.XtraSpreadsheet.SpreadsheetControlOptions()
    End Class

    Public Class SpreadsheetControlOptions
        Public ReadOnly Property Export As New Global.DevExpress.XtraSpreadsheet.SpreadsheetControlOptionsExport()
        Public ReadOnly Property Import As New Global.DevExpress.XtraSpreadsheet.SpreadsheetControlOptionsImport()
    End Class

    Public Class SpreadsheetControlOptionsExport
        Public ReadOnly Property Csv As New Global.DevExpress.XtraSpreadsheet.SpreadsheetControlOptionsExportCsv()
        Public ReadOnly Property Txt As New Global.DevExpress.XtraSpreadsheet.SpreadsheetControlOptionsExportTxt()
    End Class

    Public Class SpreadsheetControlOptionsImport
        Public ReadOnly Property Csv As New Global.DevExpress.XtraSpreadsheet.SpreadsheetControlOptionsImportItem()
        Public Property ThrowExceptionOnInvalidDocument As Boolean
        Public ReadOnly Property Txt As New Global.DevExpress.XtraSpreadsheet.SpreadsheetControlOptionsImportItem()
    End Class

    Public Class SpreadsheetControlOptionsExportCsv
        Public Property Culture As Global.System.Globalization.CultureInfo
    End Class

    Public Class SpreadsheetControlOptionsExportTxt
        Public Property Culture As Global.System.Globalization.CultureInfo
        Public Property ValueSeparator As Object
    End Class

    Public Class SpreadsheetControlOptionsImportItem
        Public Property Culture As Global.System.Globalization.CultureInfo
    End Class

End Namespace
