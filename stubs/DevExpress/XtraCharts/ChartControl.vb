' Stand-in for the DevExpress WinForms suite (DevExpress.XtraCharts), built on System.Windows.Forms.
' A chart: each series reads its points from its data source (or the chart's) through
' ArgumentDataMember and ValueDataMembers; with a pivot grid as the chart's data source the series
' come from the pivot's cross-tab. The points are drawn as side-by-side bars on plain axes.

Namespace DevExpress.XtraCharts

    ''' <summary>
    ''' Draws every series as side-by-side bars whatever its view, and reads a pivot grid's
    ''' cross-tab only while Series is empty; DevExpress draws each series by its own view type.
    ''' </summary>
    Public Class ChartControl
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _dataSource As Object

        Public Sub New()
            BackColor = Color.White
            DoubleBuffered = True
            AddHandler Series.Changed, Sub(sender, e)
                                           For Each s In Series
                                               If s IsNot Nothing Then s.Owner = Me
                                           Next
                                           Invalidate()
                                       End Sub
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                Invalidate()
            End Set
        End Property

        Public Property Diagram As Global.DevExpress.XtraCharts.XYDiagram = New Global.DevExpress.XtraCharts.XYDiagram()
        ''' <summary>
        ''' Only stored, so clicking never selects a series here as it can in DevExpress.
        ''' </summary>
        Public Property RuntimeSelection As Boolean
        Public ReadOnly Property Series As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraCharts.Series)

        ' The designer's series list: it fills Series.
        Public Property SeriesSerializable As Global.DevExpress.XtraCharts.Series()
            Get
                Return Series.ToArray()
            End Get
            Set(ByVal value As Global.DevExpress.XtraCharts.Series())
                Series.Clear()
                If value IsNot Nothing Then Series.AddRange(value)
            End Set
        End Property

        ''' <summary>
        ''' Holds only a label that the drawing never reads; DevExpress builds auto-created series
        ''' from this template.
        ''' </summary>
        Public ReadOnly Property SeriesTemplate As New Global.DevExpress.XtraCharts.ChartControlSeriesTemplate()
        Public Property SideBySideEqualBarWidth As Boolean

        ' The series to draw: name and (argument, value) points.
        Friend Function Points() As List(Of KeyValuePair(Of String, List(Of KeyValuePair(Of Object, Double))))
            Dim result As New List(Of KeyValuePair(Of String, List(Of KeyValuePair(Of Object, Double))))
            Dim pivot = TryCast(_dataSource, Global.DevExpress.XtraPivotGrid.PivotGridControl)
            If pivot IsNot Nothing AndAlso Series.Count = 0 Then
                Dim ct = pivot.ComputeCrossTab()
                If ct.DataFields.Count = 0 Then Return result
                Dim byColumns = pivot.OptionsChartDataSource.ProvideDataByColumns
                Dim seriesKeys = If(byColumns, ct.ColumnKeys, ct.RowKeys)
                Dim argumentKeys = If(byColumns, ct.RowKeys, ct.ColumnKeys)
                For Each sk In seriesKeys
                    Dim pts As New List(Of KeyValuePair(Of Object, Double))
                    For Each ak In argumentKeys
                        Dim v = If(byColumns, ct.Value(ak, sk, 0), ct.Value(sk, ak, 0))
                        pts.Add(New KeyValuePair(Of Object, Double)(Global.DevExpress.XtraPivotGrid.PivotGridControl.KeyText(ak), CDbl(v)))
                    Next
                    result.Add(New KeyValuePair(Of String, List(Of KeyValuePair(Of Object, Double)))(Global.DevExpress.XtraPivotGrid.PivotGridControl.KeyText(sk), pts))
                Next
                Return result
            End If
            For Each s In Series
                If s Is Nothing Then Continue For
                Dim pts As New List(Of KeyValuePair(Of Object, Double))
                Dim valueMember = s.ValueDataMembers.Cast(Of Object)().Select(Function(v) Convert.ToString(v)).FirstOrDefault()
                For Each row In Rows(If(s.DataSource, _dataSource))
                    Dim v = Field(row, valueMember)
                    Dim d As Double
                    If v Is Nothing OrElse TypeOf v Is DBNull OrElse Not Double.TryParse(Convert.ToString(v), d) Then Continue For
                    pts.Add(New KeyValuePair(Of Object, Double)(Field(row, s.ArgumentDataMember), d))
                Next
                result.Add(New KeyValuePair(Of String, List(Of KeyValuePair(Of Object, Double)))(s.Name, pts))
            Next
            Return result
        End Function

        Private Shared Function Rows(ByVal source As Object) As IEnumerable
            If TypeOf source Is BindingSource Then Return DirectCast(source, BindingSource).List
            If TypeOf source Is DataSet AndAlso DirectCast(source, DataSet).Tables.Count > 0 Then Return DirectCast(source, DataSet).Tables(0).DefaultView
            If TypeOf source Is DataTable Then Return DirectCast(source, DataTable).DefaultView
            If TypeOf source Is IEnumerable Then Return DirectCast(source, IEnumerable)
            Return New Object() {}
        End Function

        Private Shared Function Field(ByVal row As Object, ByVal name As String) As Object
            If String.IsNullOrEmpty(name) OrElse row Is Nothing Then Return Nothing
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing Then Return If(drv.Row.Table.Columns.Contains(name), drv(name), Nothing)
            Dim p = Global.System.ComponentModel.TypeDescriptor.GetProperties(row).Find(name, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Chocolate, Color.CadetBlue, Color.OliveDrab}

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim all As List(Of KeyValuePair(Of String, List(Of KeyValuePair(Of Object, Double))))
            Try
                all = Points()
            Catch ex As Exception
                Return
            End Try
            Dim g = e.Graphics
            Dim font = Me.Font
            Dim plot As New Rectangle(60, 20, Math.Max(10, Width - 80 - If(all.Count > 1, 120, 0)), Math.Max(10, Height - 70))
            ' The arguments in the order they first appear.
            Dim args As New List(Of Object)
            For Each s In all
                For Each p In s.Value
                    If Not args.Any(Function(a) Object.Equals(a, p.Key)) Then args.Add(p.Key)
                Next
            Next
            If args.All(Function(a) TypeOf a Is Date) Then args = args.OrderBy(Function(a) CDate(a)).ToList()
            Dim values = all.SelectMany(Function(s) s.Value.Select(Function(p) p.Value)).ToList()
            Dim min = Math.Min(0, If(values.Count = 0, 0, values.Min())), max = If(values.Count = 0, 1, values.Max())
            Dim r = Diagram.AxisY.Range
            Dim fixedMin, fixedMax As Double
            If Not r.Auto AndAlso Double.TryParse(r.MinValueSerializable, fixedMin) AndAlso Double.TryParse(r.MaxValueSerializable, fixedMax) AndAlso fixedMax > fixedMin Then
                min = fixedMin
                max = fixedMax
            End If
            If max <= min Then max = min + 1
            Dim y = Function(v As Double) CSng(plot.Bottom - (v - min) / (max - min) * plot.Height)
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
            For i = 0 To 4
                Dim v = min + (max - min) * i / 4
                g.DrawLine(Pens.Gainsboro, plot.Left + 1, y(v), plot.Right, y(v))
                g.DrawString(v.ToString("0.##"), font, Brushes.Black, 2, y(v) - 7)
            Next
            If args.Count > 0 AndAlso all.Count > 0 Then
                Dim slot = plot.Width / CSng(args.Count)
                Dim barWidth = slot * 0.8! / all.Count
                Dim labelEvery = Math.Max(1, CInt(Math.Ceiling(args.Count * 60 / Math.Max(1, plot.Width))))
                For a = 0 To args.Count - 1
                    For s = 0 To all.Count - 1
                        Dim argument = args(a)
                        Dim pts = all(s).Value.Where(Function(p) Object.Equals(p.Key, argument)).ToList()
                        If pts.Count = 0 Then Continue For
                        Dim v = pts.Sum(Function(p) p.Value)
                        Dim x = plot.Left + a * slot + slot * 0.1! + s * barWidth
                        Dim top = Math.Max(plot.Top, Math.Min(y(v), y(0))), bottom = Math.Min(plot.Bottom, Math.Max(y(v), y(0)))
                        ' With one series each bar takes its own palette colour, as if ColorEach
                        ' were set; DevExpress by default paints a whole series in one colour.
                        Using b As New SolidBrush(Palette((If(all.Count = 1, a, s)) Mod Palette.Length))
                            g.FillRectangle(b, x, top, Math.Max(1, barWidth - 1), Math.Max(1, bottom - top))
                        End Using
                    Next
                    ' Dates are always written as month and day, and labels alternate between two
                    ' rows whatever Label.Staggered holds; DevExpress staggers only when it is
                    ' True.
                    If a Mod labelEvery = 0 Then
                        Dim text = If(TypeOf args(a) Is Date, CDate(args(a)).ToString("MMM d"), Convert.ToString(args(a)))
                        g.DrawString(text, font, Brushes.Black, plot.Left + a * slot, plot.Bottom + 4 + If(a Mod (2 * labelEvery) = 0, 0, 14))
                    End If
                Next
            End If
            If Diagram.AxisX.Title.Visible AndAlso Diagram.AxisX.Title.Text <> "" Then g.DrawString(Diagram.AxisX.Title.Text, font, Brushes.Black, plot.Left + plot.Width / 2.0!, Height - 18)
            If Diagram.AxisY.Title.Visible AndAlso Diagram.AxisY.Title.Text <> "" Then g.DrawString(Diagram.AxisY.Title.Text, font, Brushes.Black, 2, 2)
            ' The legend appears only with two or more series and lists all of them, ignoring each
            ' series' ShowInLegend, which DevExpress honours.
            If all.Count > 1 Then
                For s = 0 To all.Count - 1
                    Using b As New SolidBrush(Palette(s Mod Palette.Length))
                        g.FillRectangle(b, plot.Right + 12, plot.Top + s * 18, 12, 12)
                    End Using
                    g.DrawString(all(s).Key, font, Brushes.Black, plot.Right + 28, plot.Top + s * 18)
                Next
            End If
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            Invalidate()
        End Sub

        ' The chart as a picture on a page in the preview window.
        Public Sub ShowRibbonPrintPreview()
            ' Previews a bitmap snapshot of the control as drawn on screen, not a chart rendered
            ' for printing as DevExpress does.
            Dim bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
            DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
            Dim landscape = Width > Height
            Dim page As New Global.DevExpress.XtraPrinting.Page(If(landscape, New SizeF(1100, 850), New SizeF(850, 1100)))
            Dim w = bmp.Width * 100.0! / 96.0!, h = bmp.Height * 100.0! / 96.0!
            Dim k = Math.Min(1.0!, Math.Min((page.PageSize.Width - 100) / w, (page.PageSize.Height - 100) / h))
            page.Items.Add(New Global.DevExpress.XtraPrinting.PageItem With {.Kind = Global.DevExpress.XtraPrinting.PageItemKind.Image, .Bounds = New RectangleF(50, 50, w * k, h * k), .Image = bmp})
            Global.DevExpress.XtraPrinting.DocumentOutput.ShowPreview(New List(Of Global.DevExpress.XtraPrinting.Page) From {page}, Name, True)
        End Sub
    End Class

    Public Class ChartControlSeriesTemplate
        Public Property Label As Global.DevExpress.XtraCharts.SideBySideBarSeriesLabel = New Global.DevExpress.XtraCharts.SideBySideBarSeriesLabel()
    End Class

End Namespace
