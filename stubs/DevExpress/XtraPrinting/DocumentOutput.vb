' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPrinting), built on System.Windows.Forms.
' Shows, prints and exports the pages of a created document: a plain preview window (the pages drawn
' as images, with Print and Close), printing through System.Drawing.Printing and an HTML file with
' every page's items at their places.

Namespace DevExpress.XtraPrinting

    Friend Module DocumentOutput

        ' A table (a header line and rows of cell texts) over as many pages as it needs; the first
        ' column widths follow the given weights.
        Public Function TablePages(ByVal header As IList(Of String), ByVal rows As IEnumerable(Of IList(Of String)), ByVal weights As IList(Of Single), ByVal landscape As Boolean, ByVal topSpace As Single) As List(Of Page)
            Dim pages As New List(Of Page)
            Dim size = If(landscape, New SizeF(1100, 850), New SizeF(850, 1100))
            Dim area As New RectangleF(50, 50, size.Width - 100, size.Height - 100)
            Dim total = Math.Max(1.0!, weights.Sum())
            Dim widths = weights.Select(Function(w) area.Width * w / total).ToList()
            Dim font As New Font("Arial", 8.25!)
            Dim bold As New Font("Arial", 8.25!, FontStyle.Bold)
            Dim rowHeight = 18.0!
            Dim page As Page = Nothing
            Dim y = 0.0!
            Dim addLine = Sub(cells As IList(Of String), f As Font, back As Color)
                              Dim x = area.Left
                              For i = 0 To widths.Count - 1
                                  page.Items.Add(New PageItem With {.Kind = PageItemKind.Text, .Bounds = New RectangleF(x, y, widths(i), rowHeight), .Text = If(i < cells.Count, cells(i), ""), .Font = f, .BackColor = back, .Borders = If(back.A > 0, BorderSide.Bottom, BorderSide.None), .WordWrap = False})
                                  x += widths(i)
                              Next
                              y += rowHeight
                          End Sub
            Dim newPage = Sub()
                              page = New Page(size)
                              pages.Add(page)
                              y = area.Top + topSpace
                              addLine(header, bold, Color.Gainsboro)
                          End Sub
            newPage()
            For Each r In rows
                If y + rowHeight > area.Bottom Then newPage()
                addLine(r, font, Color.Transparent)
            Next
            Return pages
        End Function

        ''' <summary>
        ''' fitWidth is ignored and each page is drawn once at 96 dpi, so this preview has no zoom
        ''' or fit-to-width, unlike the DevExpress print preview, which offers both.
        ''' </summary>
        Public Sub ShowPreview(ByVal pages As IList(Of Page), ByVal title As String, ByVal modal As Boolean, Optional ByVal fitWidth As Boolean = False)
            Dim dlg As New Form() With {.Text = "Print Preview" & If(String.IsNullOrEmpty(title), "", " - " & title), .Width = 960, .Height = 760, .StartPosition = FormStartPosition.CenterScreen, .ShowInTaskbar = Not modal}
            Dim panel As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = SystemColors.AppWorkspace}
            Dim bar As New ToolStrip()
            Dim status As New ToolStripLabel(String.Format("{0} page(s)", pages.Count))
            bar.Items.Add(New ToolStripButton("Print", Nothing, Sub(s, e) Print(pages, Nothing, True)))
            bar.Items.Add(New ToolStripButton("Close", Nothing, Sub(s, e) dlg.Close()))
            bar.Items.Add(New ToolStripSeparator())
            bar.Items.Add(status)
            For Each p In pages
                Dim bmp = p.ToBitmap(96)
                panel.Controls.Add(New PictureBox() With {.Image = bmp, .Size = bmp.Size, .Margin = New Padding(12), .BorderStyle = BorderStyle.FixedSingle})
            Next
            dlg.Controls.Add(panel)
            dlg.Controls.Add(bar)
            AddHandler dlg.FormClosed, Sub(s, e)
                                           For Each pb In panel.Controls.OfType(Of PictureBox)()
                                               pb.Image.Dispose()
                                           Next
                                       End Sub
            If modal Then
                dlg.ShowDialog()
                dlg.Dispose()
            Else
                dlg.Show()
            End If
        End Sub

        Public Function MakeDocument(ByVal pages As IList(Of Page), ByVal landscape As Boolean) As Global.System.Drawing.Printing.PrintDocument
            Dim doc As New Global.System.Drawing.Printing.PrintDocument()
            Dim index = 0
            doc.DefaultPageSettings.Landscape = landscape
            AddHandler doc.BeginPrint, Sub(s, e) index = 0
            AddHandler doc.PrintPage, Sub(s, e)
                                          If index < pages.Count Then pages(index).Draw(e.Graphics)
                                          index += 1
                                          e.HasMorePages = index < pages.Count
                                      End Sub
            Return doc
        End Function

        ' Prints the pages; with a dialog the user picks the printer first.
        Public Sub Print(ByVal pages As IList(Of Page), ByVal printerName As String, ByVal withDialog As Boolean)
            Dim landscape = pages.Count > 0 AndAlso pages(0).PageSize.Width > pages(0).PageSize.Height
            Using doc = MakeDocument(pages, landscape)
                Try
                    If Not String.IsNullOrEmpty(printerName) Then doc.PrinterSettings.PrinterName = printerName
                    If withDialog Then
                        Using pd As New PrintDialog() With {.Document = doc, .UseEXDialog = True}
                            If pd.ShowDialog() <> DialogResult.OK Then Return
                        End Using
                    End If
                    doc.Print()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End Using
        End Sub

        ' One absolutely placed block per page, each item at its place (1/100 inch = 0.96 px).
        Public Sub ExportHtml(ByVal pages As IList(Of Page), ByVal path As String, ByVal title As String)
            Dim inv = Global.System.Globalization.CultureInfo.InvariantCulture
            Dim sb As New Global.System.Text.StringBuilder()
            sb.AppendLine("<html><head><meta charset=""utf-8""><title>" & Net.WebUtility.HtmlEncode(If(title, "")) & "</title></head><body style=""background:#ccc"">")
            For Each p In pages
                sb.AppendFormat(inv, "<div style=""position:relative;background:#fff;margin:10px auto;width:{0:0}px;height:{1:0}px"">", p.PageSize.Width * 0.96, p.PageSize.Height * 0.96).AppendLine()
                For Each i In p.Items
                    Dim style = String.Format(inv, "position:absolute;left:{0:0.#}px;top:{1:0.#}px;width:{2:0.#}px;height:{3:0.#}px;", i.Bounds.X * 0.96, i.Bounds.Y * 0.96, i.Bounds.Width * 0.96, i.Bounds.Height * 0.96)
                    Select Case i.Kind
                        Case PageItemKind.Line
                            sb.AppendLine("<div style=""" & style & "border-top:1px solid #000;height:0""></div>")
                        Case PageItemKind.Image
                            If Not String.IsNullOrEmpty(i.Url) Then
                                sb.AppendLine("<img style=""" & style & "object-fit:contain"" src=""" & Net.WebUtility.HtmlEncode(i.Url) & """>")
                            Else
                                ' An image without a Url becomes an empty bordered box, so bitmaps
                                ' drawn through BrickGraphics are not written to the file, unlike
                                ' the DevExpress HTML export, which outputs its images.
                                sb.AppendLine("<div style=""" & style & "border:1px solid #ddd""></div>")
                            End If
                        Case Else
                            If i.Font IsNot Nothing Then style &= String.Format(inv, "font-family:'{0}';font-size:{1:0.#}pt;{2}", If(String.IsNullOrEmpty(i.Font.OriginalFontName), i.Font.Name, i.Font.OriginalFontName), i.Font.SizeInPoints, If(i.Font.Bold, "font-weight:bold;", ""))
                            If i.ForeColor <> Color.Black Then style &= "color:" & ColorTranslator.ToHtml(i.ForeColor) & ";"
                            If i.BackColor.A > 0 Then style &= "background:" & ColorTranslator.ToHtml(i.BackColor) & ";"
                            If i.Kind = PageItemKind.Box Then style &= "border:1px solid #000;"
                            ' Only horizontal alignment is written, so MiddleLeft and MiddleCenter
                            ' text starts at the top of its box, whereas the DevExpress HTML
                            ' export keeps vertical alignment.
                            Select Case i.Alignment
                                Case TextAlignment.TopCenter, TextAlignment.MiddleCenter : style &= "text-align:center;"
                                Case TextAlignment.TopRight : style &= "text-align:right;"
                            End Select
                            If Not i.WordWrap Then style &= "white-space:nowrap;overflow:hidden;"
                            sb.AppendLine("<div style=""" & style & """>" & Net.WebUtility.HtmlEncode(If(i.Text, "")).Replace(vbCrLf, "<br>").Replace(vbLf, "<br>") & "</div>")
                    End Select
                Next
                sb.AppendLine("</div>")
            Next
            sb.AppendLine("</body></html>")
            Global.System.IO.File.WriteAllText(path, sb.ToString(), Global.System.Text.Encoding.UTF8)
        End Sub

    End Module

End Namespace
