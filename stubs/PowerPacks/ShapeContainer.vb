' Stands in for Microsoft.VisualBasic.PowerPacks.ShapeContainer (Visual Basic Power Packs): a see-through
' control laid over its parent that draws the shapes it holds.
Namespace Microsoft.VisualBasic.PowerPacks

    Public Class ShapeContainer
        Inherits UserControl

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.Transparent
            Shapes = New ShapeCollection(Me)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes
                ' Every shape is drawn in the container's ForeColor here, unlike Power Packs,
                ' where each shape uses its own BorderColor.
                s.Draw(e.Graphics, ForeColor)
            Next
        End Sub

    End Class

    ' The shapes of one container.
    Public Class ShapeCollection
        Inherits ObjectModel.Collection(Of Shape)

        Private ReadOnly _owner As ShapeContainer

        Friend Sub New(ByVal owner As ShapeContainer)
            _owner = owner
        End Sub

        Public Sub AddRange(ByVal shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
            _owner.Invalidate()
        End Sub

    End Class

End Namespace
