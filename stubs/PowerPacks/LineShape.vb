' Stands in for Microsoft.VisualBasic.PowerPacks.LineShape (Visual Basic Power Packs): a straight line from
' (X1, Y1) to (X2, Y2) in its container's coordinates.
Namespace Microsoft.VisualBasic.PowerPacks

    Public Class LineShape
        Inherits Shape

        Private _x1, _x2, _y1, _y2 As Integer

        Public Property X1 As Integer
            Get
                Return _x1
            End Get
            Set(ByVal value As Integer)
                _x1 = value
                Redraw()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return _x2
            End Get
            Set(ByVal value As Integer)
                _x2 = value
                Redraw()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return _y1
            End Get
            Set(ByVal value As Integer)
                _y1 = value
                Redraw()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return _y2
            End Get
            Set(ByVal value As Integer)
                _y2 = value
                Redraw()
            End Set
        End Property

        ''' <summary>
        ''' The line is drawn one pixel wide in the colour the container passes; in Power Packs,
        ''' each LineShape has its own BorderColor and BorderWidth.
        ''' </summary>
        Friend Overrides Sub Draw(ByVal g As Graphics, ByVal color As Color)
            Using pen As New Pen(color)
                g.DrawLine(pen, _x1, _y1, _x2, _y2)
            End Using
        End Sub

    End Class

End Namespace
