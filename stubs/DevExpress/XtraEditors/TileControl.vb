' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Tiles drawn in a row per group: each tile shows its current frame's (or its own) image and element texts on
' AppearanceItem.Normal; frames are not animated.

Namespace DevExpress.XtraEditors

    Public Class TileControl
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
            SetStyle(Global.System.Windows.Forms.ControlStyles.ResizeRedraw Or Global.System.Windows.Forms.ControlStyles.OptimizedDoubleBuffer, True)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property AllowDrag As Boolean = True
        Public ReadOnly Property AppearanceItem As New Global.DevExpress.XtraEditors.TileControlAppearanceItem()
        Public ReadOnly Property Groups As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.TileGroup)
        Public Property IndentBetweenGroups As Integer
        Public Property IndentBetweenItems As Integer
        Public Property ItemPadding As Global.System.Windows.Forms.Padding
        Public Property ItemSize As Integer
        Public Property MaxId As Integer
        Public Property RowCount As Integer
        Public Property ScrollMode As Global.DevExpress.XtraEditors.TileControlScrollMode
        Public Property SelectedItem As Object
        Public Property VerticalContentAlignment As Global.DevExpress.Utils.VertAlignment

        Protected Overrides Sub OnPaint(ByVal e As Global.System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            Dim unit = If(ItemSize > 0, ItemSize, 120)
            Dim x = Padding.Left
            Dim normal = AppearanceItem.Normal
            For Each group In Groups
                If group Is Nothing Then Continue For
                For Each item In group.Items
                    If item Is Nothing Then Continue For
                    ' Each tile goes in a single row at Padding.Top, and RowCount, ScrollMode and
                    ' VerticalContentAlignment are ignored; DevExpress lays each group's tiles out
                    ' in rows and can scroll them.
                    Dim w = If(item.ItemSize = TileItemSize.Small, unit \ 2, If(item.ItemSize = TileItemSize.Wide, unit * 2 + IndentBetweenItems, unit))
                    Dim h = If(item.ItemSize = TileItemSize.Small, unit \ 2, unit)
                    Dim bounds As New Global.System.Drawing.Rectangle(x, Padding.Top, w, h)
                    If normal.Options.UseBackColor AndAlso normal.BackColor.A > 0 Then
                        Using brush As New Global.System.Drawing.SolidBrush(normal.BackColor)
                            e.Graphics.FillRectangle(brush, bounds)
                        End Using
                    End If
                    Dim frame = If(item.CurrentFrameIndex >= 0 AndAlso item.CurrentFrameIndex < item.Frames.Count, item.Frames(item.CurrentFrameIndex), Nothing)
                    Dim elements = If(frame IsNot Nothing AndAlso frame.Elements.Count > 0, frame.Elements, item.Elements)
                    Dim image = If(frame IsNot Nothing AndAlso frame.Image IsNot Nothing, frame.Image, item.BackgroundImage)
                    For Each element In elements
                        If image Is Nothing AndAlso element.Image IsNot Nothing Then image = element.Image
                    Next
                    If image IsNot Nothing Then
                        Dim side = Math.Min(Math.Min(bounds.Width, bounds.Height), Math.Max(image.Width, image.Height))
                        e.Graphics.DrawImage(image, bounds.X + (bounds.Width - side) \ 2, bounds.Y + (bounds.Height - side) \ 2, side, side)
                    End If
                    For Each element In elements
                        If String.IsNullOrEmpty(element.Text) Then Continue For
                        ' Only TopLeft is honoured (the text is drawn at the left and top); every
                        ' other alignment centres the text in the tile, while DevExpress places
                        ' each element where its TextAlignment says.
                        Dim flags = If(element.TextAlignment = TileItemContentAlignment.TopLeft, Global.System.Windows.Forms.TextFormatFlags.Left, Global.System.Windows.Forms.TextFormatFlags.HorizontalCenter Or Global.System.Windows.Forms.TextFormatFlags.VerticalCenter)
                        ' Text uses the control's Font and ForeColor instead of the
                        ' AppearanceItem.Normal font and colour that DevExpress applies.
                        Global.System.Windows.Forms.TextRenderer.DrawText(e.Graphics, element.Text, Font, bounds, ForeColor, flags Or Global.System.Windows.Forms.TextFormatFlags.WordBreak)
                    Next
                    x += w + IndentBetweenItems
                Next
                x += IndentBetweenGroups
            Next
        End Sub
    End Class

    Public Class TileControlAppearanceItem
        Public ReadOnly Property Normal As New Global.DevExpress.Utils.AppearanceObject()
    End Class

End Namespace
