Imports System.Text

Public Class CylavioClasses

End Class

Public Class CSVExporter
    Public Sub New()
        TextDelimiter = ","c
        TextQualifiers = ControlChars.Quote
        HasColumnHeaders = True
    End Sub

    Public Property TextDelimiter() As Char
    Public Property TextQualifiers() As Char
    Public Property HasColumnHeaders() As Boolean

    ''' <summary>
    ''' Builds the whole CSV in memory. A table with no rows and no header gives an empty
    ''' string.
    ''' </summary>
    Public Function CreateCSV(ByVal InputTable As DataTable) As String
        ' create string builder
        Dim CsvBuilder As New StringBuilder()

        ' create column header, if enabled
        If HasColumnHeaders Then
            CreateHeader(InputTable, CsvBuilder)
        End If

        ' creating data rows
        CreateRows(InputTable, CsvBuilder)

        ' return csv-string
        Return CsvBuilder.ToString()
    End Function

    Private Sub CreateRows(ByVal InputTable As DataTable, ByVal CsvBuilder As StringBuilder)
        ' precount columns and rows
        Dim columns As Integer = InputTable.Columns.Count
        Dim rows As Integer = InputTable.Rows.Count, row As Integer = 0, column As Integer

        ' for each datarow --> for each column --> do
        For Each datarow As DataRow In InputTable.Rows
            ' reset column counter
            column = 0
            For Each col As DataColumn In InputTable.Columns
                ' format value
                Dim value As String
                Select Case col.DataType.Name
                    Case "DateTime"
                        ' Month names in "dd MMM yyyy" come from the current culture, so the
                        ' same table can export differently on machines with different
                        ' regional settings.
                        value = Format(datarow(col.ColumnName), "dd MMM yyyy")
                    Case Else
                        value = datarow(col.ColumnName).ToString()
                End Select


                ' escape quotes in case value itself contains quotes
                value = value.Replace("""", """""")
                ' add quotes if comma, delimiter, quote or line break is within value 
                If value.Contains(",") OrElse value.Contains(TextDelimiter.ToString()) OrElse value.Contains("""") OrElse value.Contains(vbCr) OrElse value.Contains(vbLf) Then
                    ' Quotes were doubled first, so this wrapping never leaves an unescaped
                    ' inner quote.
                    value = """" & value & """"
                End If
                ' add content to string builder
                CsvBuilder.Append(value)

                ' add text delimiter if remaining columns are present
                If column <> (columns - 1) Then
                    CsvBuilder.Append(TextDelimiter)
                End If
                ' increase column counter
                column += 1
            Next

            ' add newline in case no final data row
            If row <> (rows - 1) Then
                ' Line breaks go only between rows, so the text never ends with an empty line
                ' after data.
                CsvBuilder.AppendLine()
            End If
            ' increase row counter
            row += 1
        Next
    End Sub

    Private Sub CreateHeader(ByVal InputTable As DataTable, ByVal CsvBuilder As StringBuilder)
        Dim column As Integer, columns As Integer = InputTable.Columns.Count
        column = 0
        For Each InputColumn As DataColumn In InputTable.Columns
            ' get column name
            Dim ColumnName As String = InputColumn.ColumnName.ToString()
            ' escape quotes and add quotes if comma, delimiter, quote or line break is within name
            ColumnName = ColumnName.Replace("""", """""")
            If ColumnName.Contains(",") OrElse ColumnName.Contains(TextDelimiter.ToString()) OrElse ColumnName.Contains("""") OrElse ColumnName.Contains(vbCr) OrElse ColumnName.Contains(vbLf) Then
                ColumnName = """" & ColumnName & """"
            End If
            ' add content to string builder
            CsvBuilder.Append(ColumnName)
            ' add text delimiter if remaining columns are present
            If column <> (columns - 1) Then
                CsvBuilder.Append(TextDelimiter)
            End If
            ' increase column counter
            column += 1
        Next
        ' The header always ends with a line break so the first data row starts on its own
        ' line. With no rows, the output is the header plus that break.
        CsvBuilder.AppendLine()
    End Sub

End Class
