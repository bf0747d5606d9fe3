' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPrinting), built on System.Windows.Forms.
' A page of a created document: what a report, a link or a printing system computed, as positioned
' items (text, lines, boxes, images) in hundredths of an inch. Drawn with System.Drawing for the
' preview, the printer and the HTML export.

Namespace DevExpress.XtraPrinting

    Public Class Page

        Public Sub New()
            Me.New(New Global.System.Drawing.SizeF(850, 1100))
        End Sub

        Public Sub New(ByVal pageSize As Global.System.Drawing.SizeF)
            Me.PageSize = pageSize
        End Sub

        ' Page size in hundredths of an inch.
        Public Property PageSize As Global.System.Drawing.SizeF

        Friend ReadOnly Property Items As New List(Of PageItem)

        ' The page's text, line by line from top to bottom and left to right.
        Public Function GetText() As String
            Dim texts = Items.Where(Function(i) Not String.IsNullOrEmpty(i.Text)).OrderBy(Function(i) Math.Round(i.Bounds.Top)).ThenBy(Function(i) i.Bounds.Left).ToList()
            Dim sb As New Global.System.Text.StringBuilder()
            Dim lastTop As Single = Single.MinValue
            For Each i In texts
                If sb.Length > 0 Then sb.Append(If(Math.Abs(i.Bounds.Top - lastTop) < 2, vbTab, vbCrLf))
                sb.Append(i.Text)
                lastTop = i.Bounds.Top
            Next
            Return sb.ToString()
        End Function

        ' Draws the page in device pixels, at the surface's resolution (hundredths of an inch scaled to it).
        Friend Sub Draw(ByVal g As Global.System.Drawing.Graphics, Optional ByVal scale As Single = 1.0!)
            Dim oldUnit = g.PageUnit
            g.PageUnit = GraphicsUnit.Pixel
            Dim k = g.DpiX / 100.0! * scale
            For Each item In Items
                item.Draw(g, k)
            Next
            g.PageUnit = oldUnit
        End Sub

        Friend Function ToBitmap(ByVal dpi As Single) As Bitmap
            Dim bmp As New Bitmap(CInt(PageSize.Width * dpi / 100), CInt(PageSize.Height * dpi / 100))
            bmp.SetResolution(dpi, dpi)
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                Draw(g)
            End Using
            Return bmp
        End Function

    End Class

    Friend Enum PageItemKind
        Text
        Line
        Box
        Image
    End Enum

    Friend Class PageItem
        Public Kind As PageItemKind
        Public Bounds As RectangleF
        Public Text As String
        Public Font As Font
        Public ForeColor As Color = Color.Black
        Public BackColor As Color = Color.Transparent
        Public Alignment As TextAlignment = TextAlignment.TopLeft
        Public Borders As BorderSide = BorderSide.None
        Public WordWrap As Boolean = True
        Public Image As Image
        Public Url As String
        ' Filled once the number of pages is known (page numbers in XRPageInfo).
        Public PageInfoFormat As String
        Public PageInfoKind As PageInfo

        Public Function Clone(ByVal dx As Single, ByVal dy As Single) As PageItem
            Dim c = DirectCast(MemberwiseClone(), PageItem)
            c.Bounds = New RectangleF(Bounds.X + dx, Bounds.Y + dy, Bounds.Width, Bounds.Height)
            Return c
        End Function

        Public Sub Draw(ByVal g As Graphics, ByVal k As Single)
            Dim Bounds = New RectangleF(Me.Bounds.X * k, Me.Bounds.Y * k, Me.Bounds.Width * k, Me.Bounds.Height * k)
            Select Case Kind
                Case PageItemKind.Line
                    Using p As New Pen(ForeColor, 1)
                        If Bounds.Width >= Bounds.Height Then
                            Dim y = Bounds.Top + Bounds.Height / 2
                            g.DrawLine(p, Bounds.Left, y, Bounds.Right, y)
                        Else
                            Dim x = Bounds.Left + Bounds.Width / 2
                            g.DrawLine(p, x, Bounds.Top, x, Bounds.Bottom)
                        End If
                    End Using
                Case PageItemKind.Box
                    If BackColor.A > 0 Then
                        Using b As New SolidBrush(BackColor)
                            g.FillRectangle(b, Bounds)
                        End Using
                    End If
                    If Borders <> BorderSide.None OrElse BackColor.A = 0 Then
                        Using p As New Pen(ForeColor, 1)
                            g.DrawRectangle(p, Bounds.X, Bounds.Y, Bounds.Width, Bounds.Height)
                        End Using
                    End If
                    DrawText(g, Bounds)
                Case PageItemKind.Image
                    If Image IsNot Nothing Then
                        Dim r = Bounds
                        Dim ratio = Math.Min(r.Width / Math.Max(1, Image.Width), r.Height / Math.Max(1, Image.Height))
                        Dim w = Image.Width * ratio, h = Image.Height * ratio
                        g.DrawImage(Image, r.X + (r.Width - w) / 2, r.Y + (r.Height - h) / 2, w, h)
                    Else
                        ' Missing or remote picture: a blank placeholder frame.
                        Using p As New Pen(Color.LightGray, 1)
                            g.DrawRectangle(p, Bounds.X, Bounds.Y, Bounds.Width, Bounds.Height)
                        End Using
                    End If
                Case Else
                    If BackColor.A > 0 Then
                        Using b As New SolidBrush(BackColor)
                            g.FillRectangle(b, Bounds)
                        End Using
                    End If
                    DrawText(g, Bounds)
                    If Borders <> BorderSide.None Then
                        Using p As New Pen(Color.Black, 1)
                            ' Only the Top and Bottom flags of Borders are drawn here, so a left
                            ' or right border set on a label or table cell never appears.
                            ' XtraReports draws every side that a control's Borders value names.
                            If (Borders And BorderSide.Top) <> 0 Then g.DrawLine(p, Bounds.Left, Bounds.Top, Bounds.Right, Bounds.Top)
                            If (Borders And BorderSide.Bottom) <> 0 Then g.DrawLine(p, Bounds.Left, Bounds.Bottom, Bounds.Right, Bounds.Bottom)
                        End Using
                    End If
            End Select
        End Sub

        Private Sub DrawText(ByVal g As Graphics, ByVal Bounds As RectangleF)
            If String.IsNullOrEmpty(Text) Then Return
            Using sf As New StringFormat()
                Select Case Alignment
                    Case TextAlignment.TopCenter, TextAlignment.MiddleCenter : sf.Alignment = StringAlignment.Center
                    Case TextAlignment.TopRight : sf.Alignment = StringAlignment.Far
                    Case Else : sf.Alignment = StringAlignment.Near
                End Select
                sf.LineAlignment = If(Alignment = TextAlignment.MiddleCenter OrElse Alignment = TextAlignment.MiddleLeft, StringAlignment.Center, StringAlignment.Near)
                If Not WordWrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                sf.Trimming = StringTrimming.None
                Using b As New SolidBrush(ForeColor)
                    g.DrawString(Text, If(Font, Control.DefaultFont), b, Bounds, sf)
                End Using
            End Using
        End Sub
    End Class

End Namespace
