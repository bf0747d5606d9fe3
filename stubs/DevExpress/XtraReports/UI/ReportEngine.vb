' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' Computes a report's pages from its bands and data: reads the rows of DataSource/DataMember (a DataSet
' without DataMember gives its first table), keeps those that meet FilterString, sorts them by the group
' fields and the detail band's sort fields, prints group headers and footers where the group values
' change, detail report bands over the child rows of each row, summaries per group or report,
' calculated fields, formatting rules and [Parameters.X] in expressions, then lays the bands out on
' pages with page headers, page footers and page numbers. Units are hundredths of an inch on the page.

Namespace DevExpress.XtraReports.UI

    Friend Class ReportEngine

        ' One printed band: its items relative to the band's top-left corner and its height.
        Private Class BandInstance
            Public Band As Band
            Public Height As Single
            Public Items As New List(Of Global.DevExpress.XtraPrinting.PageItem)
            Public Context As RowContext
            Public PageBreakBefore As Boolean
            Public AtBottom As Boolean
        End Class

        ' The row being printed and the rows a summary adds up.
        Private Class RowContext
            Public Row As Object
            Public SummaryRows As IList(Of Object)
            Public AllRows As IList(Of Object)
        End Class

        Private ReadOnly _report As XtraReport
        Private ReadOnly _scale As Single
        Private ReadOnly _flow As New List(Of BandInstance)
        Private ReadOnly _measureBitmap As New Bitmap(1, 1)
        Private ReadOnly _measure As Graphics
        Private _calcDepth As Integer

        Private Sub New(ByVal report As XtraReport)
            _report = report
            _scale = If(report.ReportUnit = ReportUnit.TenthsOfAMillimeter, 100.0! / 254.0!, 1.0!)
            _measure = Graphics.FromImage(_measureBitmap)
            _measure.PageUnit = GraphicsUnit.Pixel
        End Sub

        Private Sub Release()
            _measure.Dispose()
            _measureBitmap.Dispose()
        End Sub

        Public Shared Function CreatePages(ByVal report As XtraReport) As List(Of Global.DevExpress.XtraPrinting.Page)
            Dim engine As New ReportEngine(report)
            Try
                Dim rows = engine.ReadRows(report.DataSource, report.DataMember)
                If Not String.IsNullOrWhiteSpace(report.FilterString) Then
                    rows = rows.Where(Function(r) Global.DevExpress.XtraGrid.CriteriaEvaluator.IsMet(report.FilterString, Function(f) engine.Field(r, f))).ToList()
                End If
                engine.RenderSection(report, rows, True)
                Return engine.Paginate()
            Finally
                engine.Release()
            End Try
        End Function

#Region "Data"

        ' The rows of a data source: DataSet (table named by the data member or the first table),
        ' DataTable, DataView, BindingSource, any list or list source.
        Private Function ReadRows(ByVal source As Object, ByVal member As String) As List(Of Object)
            Dim result As New List(Of Object)
            If source Is Nothing Then Return result
            If TypeOf source Is DataSet Then
                Dim ds = DirectCast(source, DataSet)
                Dim table As DataTable = Nothing
                If Not String.IsNullOrEmpty(member) Then
                    Dim first = member.Split("."c)(0)
                    If ds.Tables.Contains(first) Then table = ds.Tables(first)
                End If
                If table Is Nothing AndAlso ds.Tables.Count > 0 Then table = ds.Tables(0)
                If table Is Nothing Then Return result
                source = table.DefaultView
            ElseIf TypeOf source Is DataTable Then
                source = DirectCast(source, DataTable).DefaultView
            ElseIf TypeOf source Is BindingSource Then
                source = DirectCast(source, BindingSource).List
            ElseIf TypeOf source Is Global.System.ComponentModel.IListSource Then
                source = DirectCast(source, Global.System.ComponentModel.IListSource).GetList()
            End If
            If TypeOf source Is IEnumerable Then
                For Each item In DirectCast(source, IEnumerable)
                    result.Add(item)
                Next
            End If
            Return result
        End Function

        ' The child rows of a row for a detail report band whose data member names a relation
        ' ("Bookings.Extras" gives the rows of the relation Extras).
        Private Function ChildRows(ByVal row As Object, ByVal member As String) As List(Of Object)
            ' Child rows come only from a DataRelation of a DataRowView. A row taken from a list
            ' of objects gives no child rows here, whereas XtraReports also follows a nested
            ' collection property named by the detail report band's data member.
            Dim result As New List(Of Object)
            Dim drv = TryCast(row, DataRowView)
            If drv Is Nothing OrElse String.IsNullOrEmpty(member) Then Return result
            Dim relation = member.Split("."c).Last()
            If drv.Row.Table.ChildRelations.Contains(relation) Then
                For Each child As DataRowView In drv.CreateChildView(relation)
                    result.Add(child)
                Next
            End If
            Return result
        End Function

        ' A field of a row: a column ("Bookings.Name" also finds Name), a calculated field or a
        ' report parameter ("Parameters.X").
        Friend Function Field(ByVal row As Object, ByVal name As String) As Object
            If String.IsNullOrEmpty(name) Then Return Nothing
            If name.StartsWith("Parameters.", StringComparison.OrdinalIgnoreCase) Then
                Dim p = _report.Parameters(name.Substring(11))
                Return If(p Is Nothing, Nothing, p.Value)
            End If
            Dim path = name
            Do
                Dim found As Boolean
                Dim value = Column(row, path, found)
                If found Then Return value
                Dim calc = _report.CalculatedFields.FirstOrDefault(Function(c) c IsNot Nothing AndAlso String.Equals(c.Name, path, StringComparison.OrdinalIgnoreCase))
                If calc IsNot Nothing AndAlso _calcDepth < 20 Then
                    _calcDepth += 1
                    Try
                        Return Global.DevExpress.XtraGrid.CriteriaEvaluator.Evaluate(calc.Expression, Function(f) Field(row, f))
                    Catch ex As Exception
                        Return Nothing
                    Finally
                        _calcDepth -= 1
                    End Try
                End If
                Dim dot = path.IndexOf("."c)
                If dot < 0 Then Exit Do
                path = path.Substring(dot + 1)
            Loop
            Dim param = _report.Parameters(name)
            If param IsNot Nothing Then Return param.Value
            Return Nothing
        End Function

        Private Shared Function Column(ByVal row As Object, ByVal name As String, ByRef found As Boolean) As Object
            found = False
            If row Is Nothing Then Return Nothing
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing Then
                If drv.Row.Table.Columns.Contains(name) Then
                    found = True
                    Return drv(name)
                End If
                Return Nothing
            End If
            Dim dr = TryCast(row, DataRow)
            If dr IsNot Nothing Then
                If dr.Table.Columns.Contains(name) Then
                    found = True
                    Return dr(name)
                End If
                Return Nothing
            End If
            Dim prop = Global.System.ComponentModel.TypeDescriptor.GetProperties(row).Find(name, True)
            If prop Is Nothing Then Return Nothing
            found = True
            Return prop.GetValue(row)
        End Function

#End Region

#Region "Bands"

        ' Prints a report or a detail report band over its rows.
        Private Sub RenderSection(ByVal section As XtraReportBase, ByVal rows As List(Of Object), ByVal topLevel As Boolean)
            Dim headers = section.Bands.OfType(Of GroupHeaderBand)().ToList()
            Dim footers = section.Bands.OfType(Of GroupFooterBand)().ToList()
            Dim detail = section.Bands.OfType(Of DetailBand)().FirstOrDefault()
            Dim details = section.Bands.OfType(Of DetailReportBand)().OrderBy(Function(d) d.Level).ToList()
            Dim reportHeader = section.Bands.OfType(Of ReportHeaderBand)().FirstOrDefault()
            Dim reportFooter = section.Bands.OfType(Of ReportFooterBand)().FirstOrDefault()

            ' Sort: the group fields from the outer group inwards, then the detail band's sort fields.
            Dim keys As New List(Of GroupField)
            For Each h In headers
                keys.AddRange(h.GroupFields.Where(Function(k) k IsNot Nothing AndAlso Not String.IsNullOrEmpty(k.FieldName)))
            Next
            If detail IsNot Nothing Then keys.AddRange(detail.SortFields.Where(Function(k) k IsNot Nothing AndAlso Not String.IsNullOrEmpty(k.FieldName)))
            If keys.Count > 0 Then
                Dim indexed = rows.Select(Function(r, i) New KeyValuePair(Of Integer, Object)(i, r)).ToList()
                indexed.Sort(Function(a, b)
                                 For Each k In keys
                                     Dim c = Global.DevExpress.XtraGrid.CriteriaEvaluator.CompareValues(Field(a.Value, k.FieldName), Field(b.Value, k.FieldName))
                                     If k.SortOrder = XRColumnSortOrder.Descending Then c = -c
                                     If c <> 0 Then Return c
                                 Next
                                 Return a.Key.CompareTo(b.Key)
                             End Function)
                rows = indexed.Select(Function(p) p.Value).ToList()
            End If

            Dim all As IList(Of Object) = rows
            Dim first = If(rows.Count > 0, rows(0), Nothing)
            Emit(reportHeader, New RowContext With {.Row = first, .SummaryRows = all, .AllRows = all})

            Dim groupKey = Function(row As Object, level As Integer) As String
                               Dim sb As New Global.System.Text.StringBuilder()
                               For Each k In headers(level).GroupFields
                                   If k Is Nothing Then Continue For
                                   sb.Append(Convert.ToString(Field(row, k.FieldName))).Append(ChrW(1))
                               Next
                               Return sb.ToString()
                           End Function
            Dim starts(headers.Count - 1) As Integer
            Dim multi = detail IsNot Nothing AndAlso detail.MultiColumn.Mode = MultiColumnMode.UseColumnCount AndAlso detail.MultiColumn.ColumnCount > 1
            Dim pending As New List(Of BandInstance)

            For i = 0 To rows.Count - 1
                Dim row = rows(i)
                Dim changed = 0
                If i > 0 Then
                    changed = headers.Count
                    For level = 0 To headers.Count - 1
                        If groupKey(row, level) <> groupKey(rows(i - 1), level) Then
                            changed = level
                            Exit For
                        End If
                    Next
                    If changed < headers.Count Then
                        FlushColumns(pending, detail)
                        For level = headers.Count - 1 To changed Step -1
                            If level < footers.Count Then Emit(footers(level), New RowContext With {.Row = rows(i - 1), .SummaryRows = rows.GetRange(starts(level), i - starts(level)), .AllRows = all})
                        Next
                    End If
                End If
                For level = changed To headers.Count - 1
                    starts(level) = i
                    Dim k = groupKey(row, level)
                    Dim e = i
                    While e + 1 < rows.Count AndAlso Enumerable.Range(0, level + 1).All(Function(l) groupKey(rows(e + 1), l) = groupKey(row, l))
                        e += 1
                    End While
                    FlushColumns(pending, detail)
                    Emit(headers(level), New RowContext With {.Row = row, .SummaryRows = rows.GetRange(i, e - i + 1), .AllRows = all})
                Next
                Dim ctx As New RowContext With {.Row = row, .SummaryRows = New List(Of Object) From {row}, .AllRows = all}
                If multi Then
                    Dim inst = Render(detail, ctx)
                    If inst IsNot Nothing Then pending.Add(inst)
                    If pending.Count >= detail.MultiColumn.ColumnCount Then FlushColumns(pending, detail)
                Else
                    Emit(detail, ctx)
                End If
                For Each d In details
                    If Not d.Visible Then Continue For
                    FlushColumns(pending, detail)
                    RenderSection(d, ChildRows(row, d.DataMember), False)
                Next
            Next
            FlushColumns(pending, detail)
            If rows.Count > 0 Then
                For level = headers.Count - 1 To 0 Step -1
                    If level < footers.Count Then Emit(footers(level), New RowContext With {.Row = rows(rows.Count - 1), .SummaryRows = rows.GetRange(starts(level), rows.Count - starts(level)), .AllRows = all})
                Next
            End If
            Emit(reportFooter, New RowContext With {.Row = If(rows.Count > 0, rows(rows.Count - 1), Nothing), .SummaryRows = all, .AllRows = all})
        End Sub

        ' Multi-column detail: the collected rows side by side in one band.
        Private Sub FlushColumns(ByVal pending As List(Of BandInstance), ByVal detail As DetailBand)
            If pending.Count = 0 Then Return
            Dim width = ContentWidth() / Math.Max(1, detail.MultiColumn.ColumnCount)
            Dim merged As New BandInstance With {.Band = detail, .Context = pending(0).Context}
            For c = 0 To pending.Count - 1
                For Each item In pending(c).Items
                    merged.Items.Add(item.Clone(c * width, 0))
                Next
                merged.Height = Math.Max(merged.Height, pending(c).Height)
            Next
            _flow.Add(merged)
            pending.Clear()
        End Sub

        Private Sub Emit(ByVal band As Band, ByVal ctx As RowContext)
            Dim inst = Render(band, ctx)
            If inst Is Nothing Then Return
            _flow.Add(inst)
            ' A sub-report prints its own bands right after the band that holds it.
            For Each subreport In band.Controls.OfType(Of XRSubreport)()
                Dim source = TryCast(subreport.ReportSource, XtraReport)
                If source Is Nothing OrElse Not subreport.Visible OrElse Not band.Visible Then Continue For
                Dim engine As New ReportEngine(source)
                Dim rows = engine.ReadRows(If(source.DataSource, _report.DataSource), source.DataMember)
                engine.RenderSection(source, rows, False)
                engine.Release()
                For Each bi In engine._flow
                    Dim moved As New BandInstance With {.Band = bi.Band, .Height = bi.Height, .Context = bi.Context}
                    For Each item In bi.Items
                        moved.Items.Add(item.Clone(subreport.LeftF * _scale, 0))
                    Next
                    _flow.Add(moved)
                Next
            Next
        End Sub

        Private Function Render(ByVal band As Band, ByVal ctx As RowContext) As BandInstance
            If band Is Nothing OrElse Not band.Visible Then Return Nothing
            Dim inst As New BandInstance With {.Band = band, .Context = ctx, .Height = band.HeightF * _scale}
            Dim footer = TryCast(band, ReportFooterBand)
            If footer IsNot Nothing Then
                inst.PageBreakBefore = footer.PageBreak = PageBreak.BeforeBand
                ' Page breaks and print-at-bottom are read only from the report footer. In
                ' XtraReports, group and detail bands also have page-break settings, and those
                ' have no effect in this stub.
                inst.AtBottom = footer.PrintAtBottom
            End If
            RenderControls(band.Controls, 0, 0, ctx, If(band.Font, _report.Font), inst.Items)
            For Each item In inst.Items
                inst.Height = Math.Max(inst.Height, item.Bounds.Bottom)
            Next
            Return inst
        End Function

        Private Sub RenderControls(ByVal controls As IEnumerable(Of XRControl), ByVal dx As Single, ByVal dy As Single, ByVal ctx As RowContext, ByVal parentFont As Font, ByVal items As List(Of Global.DevExpress.XtraPrinting.PageItem))
            For Each c In controls
                If c Is Nothing OrElse Not c.Visible OrElse TypeOf c Is XRSubreport Then Continue For
                Dim font = If(c.Font, If(parentFont, New Font("Times New Roman", 9.75!)))
                Dim bounds As New RectangleF(dx + c.LeftF * _scale, dy + c.TopF * _scale, c.WidthF * _scale, c.HeightF * _scale)
                Dim foreColor = Color.Black
                Dim label = TryCast(c, XRLabel)
                If label IsNot Nothing Then
                    Dim hidden = False
                    ' Formatting rules are applied only to labels, and only their Visible and
                    ' ForeColor settings take effect. XtraReports applies a rule to any control
                    ' that lists it, along with the other formatting the rule sets, such as font
                    ' and back colour.
                    For Each rule In label.FormattingRules
                        If rule Is Nothing OrElse Not Global.DevExpress.XtraGrid.CriteriaEvaluator.IsMet(rule.Condition, Function(f) Field(ctx.Row, f)) Then Continue For
                        If rule.Formatting.Visible = Global.DevExpress.Utils.DefaultBoolean.False Then hidden = True
                        If rule.Formatting.Visible = Global.DevExpress.Utils.DefaultBoolean.True Then hidden = False
                        If Not rule.Formatting.ForeColor.IsEmpty Then foreColor = rule.Formatting.ForeColor
                    Next
                    If hidden Then Continue For
                End If

                If TypeOf c Is XRTable Then
                    Dim table = DirectCast(c, XRTable)
                    Dim rowCount = table.Rows.Count
                    Dim y = bounds.Y
                    For Each tr In table.Rows
                        If tr Is Nothing Then Continue For
                        Dim rh = If(tr.HeightF > 0, tr.HeightF * _scale, bounds.Height / Math.Max(1, rowCount))
                        Dim totalWeight = tr.Cells.Sum(Function(cell) If(cell.WidthF > 0, cell.WidthF * _scale, bounds.Width / Math.Max(1, tr.Cells.Count)))
                        Dim x = bounds.X
                        For Each cell In tr.Cells
                            Dim cw = If(cell.WidthF > 0, cell.WidthF * _scale, bounds.Width / Math.Max(1, tr.Cells.Count))
                            If Math.Abs(totalWeight - bounds.Width) > 1 AndAlso totalWeight > 0 Then cw = cw * bounds.Width / totalWeight
                            If tr.Visible AndAlso cell.Visible Then
                                items.Add(New Global.DevExpress.XtraPrinting.PageItem With {.Kind = Global.DevExpress.XtraPrinting.PageItemKind.Text, .Bounds = New RectangleF(x, y, cw, rh), .Text = LabelText(cell, ctx), .Font = If(cell.Font, If(tr.Font, font)), .Alignment = cell.TextAlignment, .Borders = cell.Borders, .WordWrap = cell.WordWrap OrElse cell.Multiline})
                            End If
                            x += cw
                        Next
                        y += rh
                    Next
                ElseIf TypeOf c Is XRPanel Then
                    Dim panel = DirectCast(c, XRPanel)
                    items.Add(New Global.DevExpress.XtraPrinting.PageItem With {.Kind = Global.DevExpress.XtraPrinting.PageItemKind.Box, .Bounds = bounds, .BackColor = If(panel.BackColor.IsEmpty, Color.Transparent, panel.BackColor), .ForeColor = If(panel.BackColor.IsEmpty, Color.Transparent, panel.BackColor)})
                    RenderControls(panel.Controls, bounds.X, bounds.Y, ctx, font, items)
                ElseIf TypeOf c Is XRLine Then
                    items.Add(New Global.DevExpress.XtraPrinting.PageItem With {.Kind = Global.DevExpress.XtraPrinting.PageItemKind.Line, .Bounds = bounds})
                ElseIf TypeOf c Is XRPictureBox Then
                    Dim pic = DirectCast(c, XRPictureBox)
                    Dim url = pic.ImageUrl
                    For Each b In c.DataBindings
                        If b IsNot Nothing AndAlso String.Equals(b.PropertyName, "ImageUrl", StringComparison.OrdinalIgnoreCase) Then url = Convert.ToString(Field(ctx.Row, b.DataMember))
                    Next
                    items.Add(New Global.DevExpress.XtraPrinting.PageItem With {.Kind = Global.DevExpress.XtraPrinting.PageItemKind.Image, .Bounds = bounds, .Url = url, .Image = LocalImage(url)})
                ElseIf TypeOf c Is XRCheckBox Then
                    Dim check = DirectCast(c, XRCheckBox)
                    Dim isChecked = check.Checked
                    For Each b In c.DataBindings
                        If b IsNot Nothing AndAlso (b.PropertyName = "Checked" OrElse b.PropertyName = "CheckState") Then isChecked = Global.DevExpress.XtraGrid.CriteriaEvaluator.ToBool(Field(ctx.Row, b.DataMember))
                    Next
                    Dim box = Math.Min(bounds.Height, 12)
                    ' A checked box is drawn as a small square holding the letter X, not as the
                    ' check glyph that XtraReports draws.
                    items.Add(New Global.DevExpress.XtraPrinting.PageItem With {.Kind = Global.DevExpress.XtraPrinting.PageItemKind.Box, .Bounds = New RectangleF(bounds.X, bounds.Y + (bounds.Height - box) / 2, box, box), .Text = If(isChecked, "X", ""), .Font = New Font(font.FontFamily, Math.Max(5, font.Size - 2)), .Alignment = Global.DevExpress.XtraPrinting.TextAlignment.MiddleCenter})
                    items.Add(New Global.DevExpress.XtraPrinting.PageItem With {.Kind = Global.DevExpress.XtraPrinting.PageItemKind.Text, .Bounds = New RectangleF(bounds.X + box + 4, bounds.Y, Math.Max(0, bounds.Width - box - 4), bounds.Height), .Text = c.Text, .Font = font, .Alignment = Global.DevExpress.XtraPrinting.TextAlignment.MiddleLeft})
                ElseIf TypeOf c Is WinControlContainer Then
                    Dim ctl = TryCast(DirectCast(c, WinControlContainer).WinControl, Control)
                    If ctl IsNot Nothing AndAlso ctl.Width > 0 AndAlso ctl.Height > 0 Then
                        Dim bmp As New Bitmap(ctl.Width, ctl.Height)
                        ctl.DrawToBitmap(bmp, New Rectangle(0, 0, ctl.Width, ctl.Height))
                        items.Add(New Global.DevExpress.XtraPrinting.PageItem With {.Kind = Global.DevExpress.XtraPrinting.PageItemKind.Image, .Bounds = bounds, .Image = bmp})
                    End If
                ElseIf TypeOf c Is XRPageInfo Then
                    Dim info = DirectCast(c, XRPageInfo)
                    items.Add(New Global.DevExpress.XtraPrinting.PageItem With {.Kind = Global.DevExpress.XtraPrinting.PageItemKind.Text, .Bounds = bounds, .Font = font, .Alignment = info.TextAlignment, .PageInfoKind = info.PageInfo, .PageInfoFormat = If(String.IsNullOrEmpty(info.Format), If(info.PageInfo = Global.DevExpress.XtraPrinting.PageInfo.NumberOfTotal, "{0} / {1}", "{0}"), info.Format), .Text = "", .WordWrap = info.WordWrap OrElse info.Multiline})
                ElseIf label IsNot Nothing Then
                    Dim text = LabelText(label, ctx)
                    Dim wrap = label.WordWrap OrElse label.Multiline
                    If label.CanGrow AndAlso Not String.IsNullOrEmpty(text) AndAlso bounds.Width > 0 Then
                        Dim k = _measure.DpiX / 100.0!
                        Dim need = _measure.MeasureString(text, font, New SizeF(If(wrap, bounds.Width * k, 100000), 100000)).Height / k
                        If need > bounds.Height + 1 AndAlso (wrap OrElse text.Contains(vbLf)) Then bounds.Height = need
                    End If
                    If label.CanShrink AndAlso String.IsNullOrEmpty(text) Then bounds.Height = 0
                    items.Add(New Global.DevExpress.XtraPrinting.PageItem With {.Kind = Global.DevExpress.XtraPrinting.PageItemKind.Text, .Bounds = bounds, .Text = text, .Font = font, .ForeColor = foreColor, .Alignment = label.TextAlignment, .Borders = label.Borders, .WordWrap = wrap, .Url = label.NavigateUrl})
                ElseIf c.Controls.Count > 0 Then
                    RenderControls(c.Controls, bounds.X, bounds.Y, ctx, font, items)
                End If
            Next
        End Sub

        ' A label's text: its summary, its Text binding (with the binding's format) or its own text.
        Private Function LabelText(ByVal label As XRLabel, ByVal ctx As RowContext) As String
            Dim binding = label.DataBindings.FirstOrDefault(Function(b) b IsNot Nothing AndAlso String.Equals(b.PropertyName, "Text", StringComparison.OrdinalIgnoreCase))
            If binding Is Nothing Then Return label.Text
            Dim value As Object
            Dim format = binding.FormatString
            If label.Summary IsNot Nothing Then
                Dim rows As IList(Of Object)
                ' In XtraReports, a summary whose Running is None is not calculated, and the label
                ' shows its bound value. Here None still sums or counts the summary rows of the
                ' context. For a detail band those rows are just the current row.
                Select Case label.Summary.Running
                    Case SummaryRunning.Report : rows = ctx.AllRows
                    Case SummaryRunning.Group : rows = ctx.SummaryRows
                    Case Else : rows = If(ctx.SummaryRows, New List(Of Object))
                End Select
                If rows Is Nothing Then rows = New List(Of Object)
                If label.Summary.Func = SummaryFunc.Count Then
                    value = rows.Count
                Else
                    Dim total As Decimal = 0
                    For Each r In rows
                        Dim v = Field(r, binding.DataMember)
                        If Global.DevExpress.XtraGrid.CriteriaEvaluator.IsNothingOrNull(v) Then Continue For
                        Dim d As Decimal
                        If Decimal.TryParse(Convert.ToString(v), d) Then total += d
                    Next
                    value = total
                End If
                If Not String.IsNullOrEmpty(label.Summary.FormatString) Then format = label.Summary.FormatString
            Else
                value = Field(ctx.Row, binding.DataMember)
            End If
            If Global.DevExpress.XtraGrid.CriteriaEvaluator.IsNothingOrNull(value) Then Return ""
            If String.IsNullOrEmpty(format) Then Return Convert.ToString(value)
            Try
                Return String.Format(format, value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function

        ' Only a picture on this machine is loaded; a web address is never fetched.
        Private Shared Function LocalImage(ByVal url As String) As Image
            If String.IsNullOrEmpty(url) Then Return Nothing
            Try
                Dim path = url
                If url.StartsWith("file:", StringComparison.OrdinalIgnoreCase) Then path = New Uri(url).LocalPath
                ' Only files on disk are read, so a picture whose ImageUrl is a web address prints
                ' as the grey placeholder frame. The XtraReports picture box downloads an image
                ' given by a web address.
                If path.Contains("://") OrElse Not Global.System.IO.File.Exists(path) Then Return Nothing
                Using fs As New Global.System.IO.FileStream(path, Global.System.IO.FileMode.Open, Global.System.IO.FileAccess.Read)
                    Return New Bitmap(Image.FromStream(fs))
                End Using
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

#End Region

#Region "Pages"

        Private Function PageSize() As SizeF
            Dim size As SizeF
            If _report.PageWidth > 0 AndAlso _report.PageHeight > 0 Then
                size = New SizeF(_report.PageWidth * _scale, _report.PageHeight * _scale)
            Else
                ' Only A4 and Legal get their own sizes here. Every other paper kind falls back to
                ' Letter (850 by 1100), unlike XtraReports, which uses the size of the chosen
                ' paper.
                Select Case _report.PaperKind
                    Case Global.System.Drawing.Printing.PaperKind.A4 : size = New SizeF(827, 1169)
                    Case Global.System.Drawing.Printing.PaperKind.Legal : size = New SizeF(850, 1400)
                    Case Else : size = New SizeF(850, 1100)
                End Select
                If _report.Landscape Then size = New SizeF(size.Height, size.Width)
            End If
            Return size
        End Function

        Private Function Margins() As Global.System.Drawing.Printing.Margins
            Dim m = If(_report.Margins, New Global.System.Drawing.Printing.Margins(100, 100, 100, 100))
            Return New Global.System.Drawing.Printing.Margins(CInt(m.Left * _scale), CInt(m.Right * _scale), CInt(m.Top * _scale), CInt(m.Bottom * _scale))
        End Function

        Private Function ContentWidth() As Single
            Dim m = Margins()
            Return PageSize().Width - m.Left - m.Right
        End Function

        Private Function Paginate() As List(Of Global.DevExpress.XtraPrinting.Page)
            Dim pages As New List(Of Global.DevExpress.XtraPrinting.Page)
            Dim size = PageSize()
            Dim m = Margins()
            Dim pageHeader = _report.Bands.OfType(Of PageHeaderBand)().FirstOrDefault()
            Dim pageFooter = _report.Bands.OfType(Of PageFooterBand)().FirstOrDefault()
            Dim topMargin = _report.Bands.OfType(Of TopMarginBand)().FirstOrDefault()
            Dim bottomMargin = _report.Bands.OfType(Of BottomMarginBand)().FirstOrDefault()
            Dim footerHeight = If(pageFooter IsNot Nothing AndAlso pageFooter.Visible, pageFooter.HeightF * _scale, 0)
            Dim limit = size.Height - m.Bottom - footerHeight
            Dim page As Global.DevExpress.XtraPrinting.Page = Nothing
            Dim y As Single = 0
            Dim lastCtx As RowContext = Nothing

            Dim place = Sub(inst As BandInstance, top As Single)
                            For Each item In inst.Items
                                page.Items.Add(item.Clone(m.Left, top))
                            Next
                        End Sub
            Dim closePage = Sub()
                                If page Is Nothing Then Return
                                Dim ctx = If(lastCtx, New RowContext())
                                Dim f = Render(pageFooter, ctx)
                                If f IsNot Nothing Then place(f, limit)
                                Dim b = Render(bottomMargin, ctx)
                                If b IsNot Nothing Then place(b, size.Height - m.Bottom)
                                page = Nothing
                            End Sub
            Dim openPage = Sub(ctx As RowContext, withHeader As Boolean)
                               page = New Global.DevExpress.XtraPrinting.Page(size)
                               pages.Add(page)
                               Dim t = Render(topMargin, If(ctx, New RowContext()))
                               If t IsNot Nothing Then
                                   For Each item In t.Items
                                       page.Items.Add(item.Clone(m.Left, 0))
                                   Next
                               End If
                               y = m.Top
                               If withHeader Then
                                   Dim h = Render(pageHeader, If(ctx, New RowContext()))
                                   If h IsNot Nothing Then
                                       place(h, y)
                                       y += h.Height
                                   End If
                               End If
                           End Sub

            For i = 0 To _flow.Count - 1
                Dim inst = _flow(i)
                If page Is Nothing Then
                    ' The report header comes before the page header on the first page.
                    Dim isReportHeader = TypeOf inst.Band Is ReportHeaderBand AndAlso pages.Count = 0
                    openPage(inst.Context, Not isReportHeader)
                    If isReportHeader Then
                        place(inst, y)
                        y += inst.Height
                        Dim h = Render(pageHeader, inst.Context)
                        If h IsNot Nothing Then
                            place(h, y)
                            y += h.Height
                        End If
                        lastCtx = inst.Context
                        Continue For
                    End If
                ElseIf inst.PageBreakBefore OrElse (y + inst.Height > limit AndAlso y > m.Top) Then
                    closePage()
                    openPage(inst.Context, True)
                End If
                Dim top = If(inst.AtBottom, Math.Max(y, limit - inst.Height), y)
                place(inst, top)
                y = top + inst.Height
                lastCtx = inst.Context
            Next
            If page Is Nothing AndAlso pages.Count = 0 Then openPage(Nothing, True)
            closePage()

            ' Page numbers and dates, now that the number of pages is known.
            For n = 0 To pages.Count - 1
                For Each item In pages(n).Items
                    If item.PageInfoFormat Is Nothing Then Continue For
                    Try
                        ' Page numbers for NumberOfTotal; every other kind shows the date and time.
                        If item.PageInfoKind = Global.DevExpress.XtraPrinting.PageInfo.NumberOfTotal Then
                            item.Text = String.Format(item.PageInfoFormat, n + 1, pages.Count)
                        Else
                            ' In XtraReports, a plain page-number kind shows the page number. In
                            ' this stub, every kind other than NumberOfTotal is formatted with the
                            ' current date and time, so such an item prints a date instead.
                            item.Text = String.Format(item.PageInfoFormat, Date.Now)
                        End If
                    Catch ex As FormatException
                        item.Text = item.PageInfoFormat
                    End Try
                Next
            Next
            Return pages
        End Function

#End Region

    End Class

End Namespace
