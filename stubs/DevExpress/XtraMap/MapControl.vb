' Stand-in for the DevExpress WinForms suite (DevExpress.XtraMap), built on System.Windows.Forms.
' A map: a plain drawing (no map tiles are fetched from any provider) with a latitude/longitude grid
' around CenterPoint at ZoomLevel (Web Mercator scale) and the pushpins of its vector layers at
' their GeoPoints, each with its image and tooltip text.

Namespace DevExpress.XtraMap

    Public Class MapControl
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _center As GeoPoint = New GeoPoint()
        Private _zoom As Integer = 1

        Public Sub New()
            BackColor = Color.FromArgb(222, 234, 242)
            DoubleBuffered = True
            AddHandler Layers.Changed, Sub(s, e)
                                           For Each l In Layers.OfType(Of VectorItemsLayer)()
                                               l.Owner = Me
                                           Next
                                           Invalidate()
                                       End Sub
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property CenterPoint As Global.DevExpress.XtraMap.GeoPoint
            Get
                Return _center
            End Get
            Set(ByVal value As Global.DevExpress.XtraMap.GeoPoint)
                _center = If(value, New GeoPoint())
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property Layers As New Global.DevExpress.Utils.DXCollection(Of Object)

        ''' <summary>
        ''' ZoomLevel is an Integer clamped to 1 through 20 here, so the fractional zoom levels that
        ''' the library's Double-typed ZoomLevel accepts cannot be set.
        ''' </summary>
        Public Property ZoomLevel As Integer
            Get
                Return _zoom
            End Get
            Set(ByVal value As Integer)
                _zoom = Math.Max(1, Math.Min(20, value))
                Invalidate()
            End Set
        End Property

        ' Web Mercator: a point's place in pixels on the whole world at the current zoom.
        Private Function World(ByVal latitude As Double, ByVal longitude As Double) As PointF
            Dim size = 256.0 * Math.Pow(2, _zoom)
            Dim lat = Math.Max(-85.0, Math.Min(85.0, latitude)) * Math.PI / 180
            Dim x = (longitude + 180) / 360 * size
            Dim y = (1 - Math.Log(Math.Tan(lat) + 1 / Math.Cos(lat)) / Math.PI) / 2 * size
            Return New PointF(CSng(x), CSng(y))
        End Function

        Friend Function ToScreen(ByVal p As GeoPoint) As PointF
            Dim c = World(_center.Latitude, _center.Longitude)
            Dim w = World(p.Latitude, p.Longitude)
            Return New PointF(Width / 2.0! + (w.X - c.X), Height / 2.0! + (w.Y - c.Y))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            ' Grid lines every few degrees, closer together as the map zooms in.
            Dim stepDeg = 30.0 / Math.Pow(2, Math.Max(0, _zoom - 1))
            Using pen As New Pen(Color.FromArgb(190, 205, 220))
                For lon = Math.Floor((_center.Longitude - 180) / stepDeg) * stepDeg To _center.Longitude + 180 Step stepDeg
                    Dim x = ToScreen(New GeoPoint(_center.Latitude, lon)).X
                    If x < 0 OrElse x > Width Then Continue For
                    g.DrawLine(pen, x, 0, x, Height)
                Next
                For lat = Math.Max(-85, Math.Floor((_center.Latitude - 85) / stepDeg) * stepDeg) To Math.Min(85, _center.Latitude + 85) Step stepDeg
                    Dim y = ToScreen(New GeoPoint(lat, _center.Longitude)).Y
                    If y < 0 OrElse y > Height Then Continue For
                    g.DrawLine(pen, 0, y, Width, y)
                Next
            End Using
            g.DrawString(String.Format("{0:0.####}, {1:0.####}  zoom {2}", _center.Latitude, _center.Longitude, _zoom), Font, Brushes.DimGray, 4, Height - 18)
            For Each layer In Layers.OfType(Of VectorItemsLayer)()
                For Each pin In layer.Items
                    If pin Is Nothing OrElse pin.Location Is Nothing Then Continue For
                    Dim p = ToScreen(pin.Location)
                    If pin.Image IsNot Nothing Then
                        g.DrawImage(pin.Image, p.X - pin.Image.Width / 2.0!, p.Y - pin.Image.Height, pin.Image.Width, pin.Image.Height)
                    Else
                        g.FillEllipse(Brushes.Red, p.X - 6, p.Y - 12, 12, 12)
                        g.DrawLine(Pens.DarkRed, p.X, p.Y - 1, p.X, p.Y)
                    End If
                    ' The tooltip text is painted beside each pin all the time and its pattern is
                    ' printed as it stands, whereas the library shows it only as a hover tooltip
                    ' with its placeholders filled in.
                    Dim tip = Convert.ToString(pin.ToolTipPattern)
                    If tip <> "" Then g.DrawString(tip, Font, Brushes.Black, p.X + 10, p.Y - 12)
                Next
            Next
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            Invalidate()
        End Sub
    End Class

End Namespace
