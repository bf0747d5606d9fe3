' Stands in for Microsoft.VisualBasic.PowerPacks.Shape (Visual Basic Power Packs): the base of the shapes a
' ShapeContainer holds and draws.
Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Inherits Component

        Public Property Name As String

        ' The container the shape was added to; it is redrawn when the shape changes.
        Friend Property Owner As ShapeContainer

        Friend MustOverride Sub Draw(ByVal g As Graphics, ByVal color As Color)

        Protected Sub Redraw()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

    End Class

End Namespace
