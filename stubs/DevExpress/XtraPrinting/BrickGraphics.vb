' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPrinting), built on System.Windows.Forms.
' The drawing surface of a printing system: each picture drawn on it becomes an image brick of the
' current page.

Namespace DevExpress.XtraPrinting

    Public Class BrickGraphics
        Private ReadOnly _system As PrintingSystem

        Public Sub New()
        End Sub

        Friend Sub New(ByVal system As PrintingSystem)
            _system = system
        End Sub

        Public Function DrawImage(ByVal image As Global.System.Drawing.Image, ByVal rect As Global.System.Drawing.RectangleF, ByVal sides As BorderSide, ByVal backColor As Global.System.Drawing.Color) As ImageBrick
            Dim item As New PageItem With {.Kind = PageItemKind.Image, .Bounds = rect, .Image = image, .Borders = sides, .BackColor = backColor}
            If _system IsNot Nothing Then _system.AddBrick(item)
            Return New ImageBrick() With {.Size = rect.Size}
        End Function

        Public Property Modifier As Global.DevExpress.XtraPrinting.BrickModifier
    End Class

End Namespace
