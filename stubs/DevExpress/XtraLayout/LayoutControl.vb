' Stand-in for the DevExpress WinForms suite (DevExpress.XtraLayout), built on System.Windows.Forms.
' A layout control places the controls of its Root group's items where the designer put them (each item's
' Location and Size, nested groups offset by their own Location), with the item's Text as a label before its
' control. When the control is larger or smaller than the designed root, the extra space goes to the rows and
' columns of the items that may grow (those without a fixed MaxSize).

Namespace DevExpress.XtraLayout

    Public Class LayoutControl
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _initCount As Integer
        Private ReadOnly _labels As New Global.System.Collections.Generic.List(Of Global.System.Tuple(Of String, Rectangle))

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
            _initCount += 1
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            _initCount = Math.Max(0, _initCount - 1)
            If _initCount = 0 Then PerformLayout()
        End Sub

        Public ReadOnly Property OptionsCustomizationForm As New Global.DevExpress.XtraLayout.LayoutControlOptionsCustomizationForm()
        ''' <summary>
        ''' Root stays Nothing until it is set in this stub, and layout then does nothing; a
        ''' DevExpress LayoutControl creates its Root group itself.
        ''' </summary>
        Public Property Root As Global.DevExpress.XtraLayout.LayoutControlGroup

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If _initCount = 0 AndAlso Root IsNot Nothing Then Arrange()
        End Sub

        ' Each item with its rectangle in the root's coordinates.
        Private Shared Sub Collect(ByVal group As LayoutControlGroup, ByVal offset As Point, ByVal found As Global.System.Collections.Generic.List(Of Global.System.Tuple(Of BaseLayoutItem, Rectangle)))
            For Each item As BaseLayoutItem In group.Items
                If item Is Nothing Then Continue For
                Dim bounds As New Rectangle(offset.X + item.Location.X, offset.Y + item.Location.Y, item.Size.Width, item.Size.Height)
                Dim inner = TryCast(item, LayoutControlGroup)
                If inner IsNot Nothing Then
                    ' Nested groups here only shift their items, by 4 pixels across and by 24 or 4
                    ' pixels down depending on TextVisible; the group's caption and border are not
                    ' drawn and its own Size is not used, unlike DevExpress, which draws them.
                    Dim pad = If(inner.TextVisible, 24, 4)
                    Collect(inner, New Point(bounds.X + 4, bounds.Y + pad), found)
                Else
                    found.Add(Global.System.Tuple.Create(item, bounds))
                End If
            Next
        End Sub

        Private Sub Arrange()
            Dim items As New Global.System.Collections.Generic.List(Of Global.System.Tuple(Of BaseLayoutItem, Rectangle))
            Collect(Root, Point.Empty, items)
            Dim design As Size = Root.Size
            For Each entry In items
                design = New Size(Math.Max(design.Width, entry.Item2.Right), Math.Max(design.Height, entry.Item2.Bottom))
            Next
            Dim client = ClientSize
            Dim xs As New Global.System.Collections.Generic.List(Of Global.System.Tuple(Of Integer, Integer))
            Dim ys As New Global.System.Collections.Generic.List(Of Global.System.Tuple(Of Integer, Integer))
            For Each entry In items
                Dim item = TryCast(entry.Item1, LayoutControlItem)
                ' Only a nonzero MaxSize keeps a row or column from growing here; MinSize and
                ' SizeConstraintsType are ignored, whereas DevExpress keeps items at least
                ' MinSize.
                If item Is Nothing OrElse item.MaxSize.Width = 0 Then xs.Add(Global.System.Tuple.Create(entry.Item2.Left, entry.Item2.Right))
                If item Is Nothing OrElse item.MaxSize.Height = 0 Then ys.Add(Global.System.Tuple.Create(entry.Item2.Top, entry.Item2.Bottom))
            Next
            _labels.Clear()
            For Each entry In items
                Dim item = TryCast(entry.Item1, LayoutControlItem)
                If item Is Nothing Then Continue For
                Dim control = TryCast(item.Control, Control)
                Dim r = entry.Item2
                Dim left = Stretch(r.Left, xs, design.Width, client.Width)
                Dim top = Stretch(r.Top, ys, design.Height, client.Height)
                Dim right = If(item.MaxSize.Width > 0, left + r.Width, Stretch(r.Right, xs, design.Width, client.Width))
                Dim bottom = If(item.MaxSize.Height > 0, top + r.Height, Stretch(r.Bottom, ys, design.Height, client.Height))
                Dim cell As New Rectangle(left, top, Math.Max(0, right - left), Math.Max(0, bottom - top))
                If item.Visibility <> Utils.LayoutVisibility.Always Then
                    If control IsNot Nothing Then control.Visible = False
                    Continue For
                End If
                cell.Inflate(-2, -2)
                If item.TextVisible AndAlso item.Text <> "" Then
                    Dim textWidth As Integer = If(item.TextSize.Width > 0, item.TextSize.Width, TextRenderer.MeasureText(item.Text, Font).Width)
                    _labels.Add(Global.System.Tuple.Create(item.Text, New Rectangle(cell.Left, cell.Top, textWidth, Math.Min(cell.Height, Font.Height + 6))))
                    Dim gap = textWidth + Math.Max(item.TextToControlDistance, 5)
                    cell = New Rectangle(cell.Left + gap, cell.Top, Math.Max(0, cell.Width - gap), cell.Height)
                End If
                If control IsNot Nothing Then
                    If control.Parent IsNot Me Then Controls.Add(control)
                    control.Bounds = cell
                    control.Visible = True
                End If
            Next
            Invalidate()
        End Sub

        ' Maps a designed coordinate to the current size: the extra space is spread over the spans that may grow.
        Private Shared Function Stretch(ByVal value As Integer, ByVal spans As Global.System.Collections.Generic.List(Of Global.System.Tuple(Of Integer, Integer)), ByVal designed As Integer, ByVal actual As Integer) As Integer
            Dim extra As Integer = actual - designed
            If extra = 0 OrElse spans.Count = 0 Then Return value
            Dim cover = Covered(spans, designed)
            If cover <= 0 Then Return value
            Return value + CInt(extra * Covered(spans, value) / cover)
        End Function

        ' The length of [0, limit] covered by the spans.
        Private Shared Function Covered(ByVal spans As Global.System.Collections.Generic.List(Of Global.System.Tuple(Of Integer, Integer)), ByVal limit As Integer) As Integer
            Dim sorted = spans.OrderBy(Function(s) s.Item1).ToList()
            Dim total As Integer = 0
            Dim reach As Integer = Integer.MinValue
            For Each span In sorted
                Dim a = Math.Max(span.Item1, reach)
                Dim b = Math.Min(span.Item2, limit)
                If b > a Then total += b - a
                reach = Math.Max(reach, span.Item2)
            Next
            Return total
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each label In _labels
                TextRenderer.DrawText(e.Graphics, label.Item1, Font, label.Item2, ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub
    End Class

    Public Class LayoutControlOptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Global.System.Drawing.Rectangle
    End Class

End Namespace
