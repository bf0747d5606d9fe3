' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid), built on System.Windows.Forms.
' Print, export and layout files of a grid view: the rows as shown (group rows, visible columns, display
' text, summaries) go to CSV, to an HTML table (xls/html/pdf exports), to a plain .xlsx workbook, to a
' PrintDocument (its pages also shown as images in a preview window); layouts keep column order, width, visibility, sort,
' grouping and filter in an XtraSerializer-style XML file.

Namespace DevExpress.XtraGrid

    ''' <summary>
    ''' Each output starts from the same table of strings built by Table: the header captions first,
    ''' then one line for each shown group, data or group-footer row, then the footer summaries when
    ''' any are non-empty. Columns whose editor type name contains "PictureEdit" are left out of
    ''' every output. The CSV, HTML and xlsx writers turn that table into a file. Printing and the
    ''' preview both page through it with DrawPage, which redraws the header on every page and
    ''' returns the index of the first line it could not fit. The layout pair works on its own:
    ''' SaveLayout writes columns, sorts, group count and filter to XML. RestoreLayout reads them
    ''' back between BeginUpdate and EndUpdate, matching each column by name and then by field name.
    ''' </summary>
    Friend Module GridExport

        ' Header plus one line per shown row; group rows carry their text in the first cell.
        Private Function Table(ByVal view As Global.DevExpress.XtraGrid.Views.Base.ColumnView, ByRef cols As List(Of Global.DevExpress.XtraGrid.Columns.GridColumn)) As List(Of String())
            Dim lines As New List(Of String())
            cols = New List(Of Global.DevExpress.XtraGrid.Columns.GridColumn)
            If view Is Nothing Then Return lines
            view.EnsureData()
            cols = view.VisibleColumnsInOrder().Where(Function(c) c.ColumnEdit Is Nothing OrElse Not c.ColumnEdit.GetType().Name.Contains("PictureEdit")).ToList()
            lines.Add(cols.Select(Function(c) If(String.IsNullOrEmpty(c.Caption), c.FieldName, c.Caption)).ToArray())
            For Each r In view.DisplayRows
                Select Case r.Kind
                    Case Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Group
                        Dim line(cols.Count - 1) As String
                        If cols.Count > 0 Then line(0) = New String(" "c, r.Group.Level * 2) & view.GroupRowText(r.Group)
                        lines.Add(line)
                    Case Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.Data
                        Dim h = r.Handle
                        lines.Add(cols.Select(Function(c) view.GetRowCellDisplayText(h, c)).ToArray())
                    Case Global.DevExpress.XtraGrid.Views.Base.ColumnView.RowKind.GroupFooter
                        Dim g = r.Group
                        lines.Add(cols.Select(Function(c) If(view.GroupFooterText(g, c), "")).ToArray())
                End Select
            Next
            If view.OptionsView.ShowFooter Then
                Dim footer = cols.Select(Function(c) If(view.ColumnFooterText(c), "")).ToArray()
                If footer.Any(Function(t) t.Length > 0) Then lines.Add(footer)
            End If
            Return lines
        End Function

        Public Sub ExportCsv(ByVal view As Global.DevExpress.XtraGrid.Views.Base.ColumnView, ByVal path As String)
            Dim cols As List(Of Global.DevExpress.XtraGrid.Columns.GridColumn) = Nothing
            Dim sb As New Global.System.Text.StringBuilder()
            For Each line In Table(view, cols)
                sb.AppendLine(String.Join(",", line.Select(Function(t) CsvField(t))))
            Next
            Global.System.IO.File.WriteAllText(path, sb.ToString(), Global.System.Text.Encoding.UTF8)
        End Sub

        Private Function CsvField(ByVal text As String) As String
            If text Is Nothing Then Return ""
            If text.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then Return """" & text.Replace("""", """""") & """"
            Return text
        End Function

        Public Sub ExportHtml(ByVal view As Global.DevExpress.XtraGrid.Views.Base.ColumnView, ByVal path As String)
            Dim cols As List(Of Global.DevExpress.XtraGrid.Columns.GridColumn) = Nothing
            Dim lines = Table(view, cols)
            Dim sb As New Global.System.Text.StringBuilder()
            sb.AppendLine("<html><head><meta charset=""utf-8""><title>" & Net.WebUtility.HtmlEncode(If(view Is Nothing, "", view.ViewCaption)) & "</title></head><body>")
            sb.AppendLine("<table border=""1"" cellspacing=""0"" cellpadding=""2"">")
            For i = 0 To lines.Count - 1
                Dim tag = If(i = 0, "th", "td")
                sb.Append("<tr>")
                For Each t In lines(i)
                    sb.Append("<" & tag & ">" & Net.WebUtility.HtmlEncode(If(t, "")) & "</" & tag & ">")
                Next
                sb.AppendLine("</tr>")
            Next
            sb.AppendLine("</table></body></html>")
            Global.System.IO.File.WriteAllText(path, sb.ToString(), Global.System.Text.Encoding.UTF8)
        End Sub

        ' A one-sheet workbook with the cells as inline text (numbers as numbers).
        Public Sub ExportXlsx(ByVal view As Global.DevExpress.XtraGrid.Views.Base.ColumnView, ByVal path As String)
            Dim cols As List(Of Global.DevExpress.XtraGrid.Columns.GridColumn) = Nothing
            Dim lines = Table(view, cols)
            Dim sheet As New Global.System.Text.StringBuilder()
            sheet.Append("<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>")
            For r = 0 To lines.Count - 1
                sheet.Append("<row r=""" & (r + 1) & """>")
                For c = 0 To lines(r).Length - 1
                    Dim t = If(lines(r)(c), "")
                    Dim cell = CellName(c) & (r + 1)
                    Dim d As Double
                    If r > 0 AndAlso t.Length > 0 AndAlso Double.TryParse(t, Global.System.Globalization.NumberStyles.Float, Global.System.Globalization.CultureInfo.InvariantCulture, d) Then
                        sheet.Append("<c r=""" & cell & """><v>" & d.ToString(Global.System.Globalization.CultureInfo.InvariantCulture) & "</v></c>")
                    ElseIf t.Length > 0 Then
                        sheet.Append("<c r=""" & cell & """ t=""inlineStr""><is><t>" & Security.SecurityElement.Escape(t) & "</t></is></c>")
                    End If
                Next
                sheet.Append("</row>")
            Next
            sheet.Append("</sheetData></worksheet>")
            Dim parts As New List(Of KeyValuePair(Of String, String)) From {
                New KeyValuePair(Of String, String)("[Content_Types].xml", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>"),
                New KeyValuePair(Of String, String)("_rels/.rels", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>"),
                New KeyValuePair(Of String, String)("xl/workbook.xml", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""Sheet1"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>"),
                New KeyValuePair(Of String, String)("xl/_rels/workbook.xml.rels", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>"),
                New KeyValuePair(Of String, String)("xl/worksheets/sheet1.xml", sheet.ToString())}
            WriteZip(path, parts)
        End Sub

        Private Function CellName(ByVal index As Integer) As String
            Dim name = ""
            index += 1
            While index > 0
                Dim m = (index - 1) Mod 26
                name = Chr(65 + m) & name
                index = (index - m - 1) \ 26
            End While
            Return name
        End Function

        ' A zip archive with stored (uncompressed) entries.
        Private Sub WriteZip(ByVal path As String, ByVal parts As List(Of KeyValuePair(Of String, String)))
            Using fs As New Global.System.IO.FileStream(path, Global.System.IO.FileMode.Create), w As New Global.System.IO.BinaryWriter(fs)
                Dim central As New Global.System.IO.MemoryStream()
                Dim cw As New Global.System.IO.BinaryWriter(central)
                For Each p In parts
                    Dim name = Global.System.Text.Encoding.UTF8.GetBytes(p.Key)
                    Dim data = Global.System.Text.Encoding.UTF8.GetBytes(p.Value)
                    Dim crc = Crc32(data)
                    Dim offset = CUInt(fs.Position)
                    w.Write(&H4034B50UI) : w.Write(CUShort(20)) : w.Write(CUShort(0)) : w.Write(CUShort(0)) : w.Write(CUShort(0)) : w.Write(CUShort(&H21))
                    w.Write(crc) : w.Write(CUInt(data.Length)) : w.Write(CUInt(data.Length)) : w.Write(CUShort(name.Length)) : w.Write(CUShort(0))
                    w.Write(name) : w.Write(data)
                    cw.Write(&H2014B50UI) : cw.Write(CUShort(20)) : cw.Write(CUShort(20)) : cw.Write(CUShort(0)) : cw.Write(CUShort(0)) : cw.Write(CUShort(0)) : cw.Write(CUShort(&H21))
                    cw.Write(crc) : cw.Write(CUInt(data.Length)) : cw.Write(CUInt(data.Length)) : cw.Write(CUShort(name.Length)) : cw.Write(CUShort(0)) : cw.Write(CUShort(0))
                    cw.Write(CUShort(0)) : cw.Write(CUShort(0)) : cw.Write(0UI) : cw.Write(offset) : cw.Write(name)
                Next
                cw.Flush()
                Dim centralStart = CUInt(fs.Position)
                w.Write(central.ToArray())
                w.Write(&H6054B50UI) : w.Write(CUShort(0)) : w.Write(CUShort(0)) : w.Write(CUShort(parts.Count)) : w.Write(CUShort(parts.Count))
                w.Write(CUInt(central.Length)) : w.Write(centralStart) : w.Write(CUShort(0))
            End Using
        End Sub

        Private Function Crc32(ByVal data As Byte()) As UInteger
            Dim crc = &HFFFFFFFFUI
            For Each b In data
                crc = crc Xor b
                For k = 0 To 7
                    crc = If((crc And 1UI) <> 0, (crc >> 1) Xor &HEDB88320UI, crc >> 1)
                Next
            Next
            Return Not crc
        End Function

        ' Draws the lines from nextLine on that fit in area; returns the next line to draw.
        Private Function DrawPage(ByVal g As Graphics, ByVal area As Rectangle, ByVal lines As List(Of String()), ByVal cols As List(Of Global.DevExpress.XtraGrid.Columns.GridColumn), ByVal nextLine As Integer) As Integer
            Dim widths = cols.Select(Function(c) CSng(Math.Max(30, If(c.Width > 0, c.Width, 75)))).ToArray()
            Dim scale = CSng(area.Width) / Math.Max(1.0F, widths.Sum())
            Using f As New Font("Arial", 8.0F), hf As New Font("Arial", 8.0F, FontStyle.Bold), fmt As New StringFormat() With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap, .LineAlignment = StringAlignment.Center}
                Dim lineHeight = f.GetHeight(g) + 4
                Dim y As Single = area.Top
                Dim drawLine = Sub(cells As String(), font As Font, header As Boolean)
                                   Dim x As Single = area.Left
                                   ' Group rows run across the page.
                                   Dim groupLine = Not header AndAlso cells.Length > 1 AndAlso cells.Skip(1).All(Function(t) String.IsNullOrEmpty(t))
                                   For i = 0 To cells.Length - 1
                                       Dim w = widths(i) * scale
                                       Dim rect As New RectangleF(x, y, w, lineHeight)
                                       If header Then g.FillRectangle(Brushes.Gainsboro, rect)
                                       If Not groupLine Then g.DrawRectangle(Pens.Gray, rect.X, rect.Y, rect.Width, rect.Height)
                                       If groupLine AndAlso i = 0 Then rect.Width = area.Width
                                       g.DrawString(If(cells(i), ""), If(groupLine, hf, font), Brushes.Black, rect, fmt)
                                       x += w
                                   Next
                                   y += lineHeight
                               End Sub
                If lines.Count > 0 Then drawLine(lines(0), hf, True)
                While nextLine < lines.Count AndAlso y + lineHeight <= area.Bottom
                    drawLine(lines(nextLine), f, False)
                    nextLine += 1
                End While
            End Using
            Return nextLine
        End Function

        ' A PrintDocument that draws the rows as shown, page after page.
        Private Function MakeDocument(ByVal view As Global.DevExpress.XtraGrid.Views.Base.ColumnView) As Global.System.Drawing.Printing.PrintDocument
            Dim cols As List(Of Global.DevExpress.XtraGrid.Columns.GridColumn) = Nothing
            Dim lines = Table(view, cols)
            Dim doc As New Global.System.Drawing.Printing.PrintDocument()
            doc.DocumentName = If(view Is Nothing OrElse String.IsNullOrEmpty(view.ViewCaption), "Grid", view.ViewCaption)
            Dim nextLine = 1
            AddHandler doc.BeginPrint, Sub(s, e) nextLine = 1
            AddHandler doc.PrintPage,
                Sub(s, e)
                    nextLine = DrawPage(e.Graphics, e.MarginBounds, lines, cols, nextLine)
                    e.HasMorePages = nextLine < lines.Count
                End Sub
            Return doc
        End Function

        ' A preview window with the pages drawn as images (A4-sized at 100 dpi), and a Print button.
        Public Sub ShowPreview(ByVal view As Global.DevExpress.XtraGrid.Views.Base.ColumnView, ByVal owner As Form)
            Dim cols As List(Of Global.DevExpress.XtraGrid.Columns.GridColumn) = Nothing
            Dim lines = Table(view, cols)
            Dim title = If(view Is Nothing OrElse String.IsNullOrEmpty(view.ViewCaption), "Grid", view.ViewCaption)
            Using dlg As New Form() With {.Text = "Print Preview - " & title, .Width = 900, .Height = 700, .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
                Dim pages As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = SystemColors.AppWorkspace}
                Dim bar As New ToolStrip()
                bar.Items.Add(New ToolStripButton("Print", Nothing, Sub(s, e) Print(view)))
                bar.Items.Add(New ToolStripButton("Close", Nothing, Sub(s, e) dlg.Close()))
                Dim nextLine = 1
                Do
                    Dim bmp As New Bitmap(827, 1169)
                    Using g = Graphics.FromImage(bmp)
                        g.Clear(Color.White)
                        nextLine = DrawPage(g, New Rectangle(50, 50, 727, 1069), lines, cols, nextLine)
                    End Using
                    pages.Controls.Add(New PictureBox() With {.Image = bmp, .Size = bmp.Size, .Margin = New Padding(10)})
                Loop While nextLine < lines.Count
                dlg.Controls.Add(pages)
                dlg.Controls.Add(bar)
                If owner IsNot Nothing Then dlg.ShowDialog(owner) Else dlg.ShowDialog()
                For Each pb In pages.Controls.OfType(Of PictureBox)()
                    pb.Image.Dispose()
                Next
            End Using
        End Sub

        Public Sub Print(ByVal view As Global.DevExpress.XtraGrid.Views.Base.ColumnView)
            Using doc = MakeDocument(view)
                Try
                    doc.Print()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End Using
        End Sub

        Public Sub SaveLayout(ByVal view As Global.DevExpress.XtraGrid.Views.Base.ColumnView, ByVal path As String, ByVal version As String)
            Dim root As New Xml.Linq.XElement("XtraSerializer", New Xml.Linq.XAttribute("version", "1.0"), New Xml.Linq.XAttribute("application", "View"))
            root.Add(New Xml.Linq.XElement("property", New Xml.Linq.XAttribute("name", "LayoutVersion"), If(version, "")))
            root.Add(New Xml.Linq.XElement("property", New Xml.Linq.XAttribute("name", "ActiveFilterString"), view.ActiveFilterString))
            root.Add(New Xml.Linq.XElement("property", New Xml.Linq.XAttribute("name", "GroupCount"), view.GroupCount))
            Dim columns As New Xml.Linq.XElement("property", New Xml.Linq.XAttribute("name", "Columns"))
            Dim shown = view.OrderedVisibleColumns()
            For Each c In view.Columns
                If c Is Nothing Then Continue For
                columns.Add(New Xml.Linq.XElement("column",
                    New Xml.Linq.XAttribute("name", If(c.Name, "")), New Xml.Linq.XAttribute("fieldName", If(c.FieldName, "")),
                    New Xml.Linq.XAttribute("visible", c.Visible), New Xml.Linq.XAttribute("visibleIndex", If(c.Visible, shown.IndexOf(c), -1)),
                    New Xml.Linq.XAttribute("width", c.Width)))
            Next
            root.Add(columns)
            Dim sorts As New Xml.Linq.XElement("property", New Xml.Linq.XAttribute("name", "SortInfo"))
            For Each s In view.SortInfo
                If s Is Nothing OrElse s.Column Is Nothing Then Continue For
                sorts.Add(New Xml.Linq.XElement("sort", New Xml.Linq.XAttribute("column", If(s.Column.Name, "")), New Xml.Linq.XAttribute("fieldName", If(s.Column.FieldName, "")), New Xml.Linq.XAttribute("order", s.SortOrder.ToString())))
            Next
            root.Add(sorts)
            Dim doc As New Xml.Linq.XDocument(New Xml.Linq.XDeclaration("1.0", "utf-8", Nothing), root)
            doc.Save(path)
        End Sub

        Public Sub RestoreLayout(ByVal view As Global.DevExpress.XtraGrid.Views.Base.ColumnView, ByVal path As String, ByVal version As String)
            Dim root = Xml.Linq.XDocument.Load(path).Root
            Dim prop = Function(name As String) root.Elements("property").FirstOrDefault(Function(p) CStr(p.Attribute("name")) = name)
            Dim saved = prop("LayoutVersion")
            Dim savedVersion = If(saved Is Nothing, "", saved.Value)
            If savedVersion <> If(version, "") AndAlso Not view.RaiseBeforeLoadLayout(savedVersion) Then Return
            Dim find = Function(x As Xml.Linq.XElement) As Global.DevExpress.XtraGrid.Columns.GridColumn
                           Dim name = CStr(x.Attribute("name")), field = CStr(x.Attribute("fieldName"))
                           Return If(view.Columns.FirstOrDefault(Function(c) c IsNot Nothing AndAlso Not String.IsNullOrEmpty(name) AndAlso c.Name = name),
                                     view.Columns.FirstOrDefault(Function(c) c IsNot Nothing AndAlso Not String.IsNullOrEmpty(field) AndAlso c.FieldName = field))
                       End Function
            view.BeginUpdate()
            Try
                Dim columns = prop("Columns")
                If columns IsNot Nothing Then
                    For Each x In columns.Elements("column").OrderBy(Function(e) CInt(e.Attribute("visibleIndex")))
                        Dim c = find(x)
                        If c Is Nothing Then Continue For
                        Dim w = CInt(x.Attribute("width"))
                        If w > 0 Then c.Width = w
                        Dim vi = CInt(x.Attribute("visibleIndex"))
                        If CBool(x.Attribute("visible")) AndAlso vi >= 0 Then c.VisibleIndex = vi Else c.Visible = False
                    Next
                End If
                Dim sorts = prop("SortInfo")
                If sorts IsNot Nothing Then
                    view.SortInfo.Clear()
                    For Each x In sorts.Elements("sort")
                        Dim c = find(x)
                        If c Is Nothing Then Continue For
                        Dim order = CType([Enum].Parse(GetType(Global.DevExpress.Data.ColumnSortOrder), CStr(x.Attribute("order"))), Global.DevExpress.Data.ColumnSortOrder)
                        view.SortInfo.Add(New Global.DevExpress.XtraGrid.Columns.GridColumnSortInfo(c, order))
                    Next
                End If
                Dim groups = prop("GroupCount")
                If groups IsNot Nothing Then view.GroupCount = CInt(groups.Value)
                Dim filter = prop("ActiveFilterString")
                If filter IsNot Nothing Then view.ActiveFilterString = filter.Value
            Finally
                view.EndUpdate()
            End Try
        End Sub

    End Module

End Namespace
