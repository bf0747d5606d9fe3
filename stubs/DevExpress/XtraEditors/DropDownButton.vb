' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A button with a drop-down part: clicking the arrow (or, with the arrow hidden, the whole button) raises
' ShowDropDownControl and shows DropDownControl (a popup container or popup menu) below the button;
' HideDropDown closes it.

Namespace DevExpress.XtraEditors

    Public Class DropDownButton
        Inherits Global.DevExpress.XtraEditors.SimpleButton

        Private Const ArrowWidth As Integer = 16

        Public Sub New()
        End Sub

        Public Property DropDownArrowStyle As Global.DevExpress.XtraEditors.DropDownArrowStyle
        Public Property DropDownControl As Object
        Public Property MenuManager As Object
        Public Property ShowArrowButton As Boolean = True
        Public Event ArrowButtonClick As Global.System.EventHandler
        Public Event ShowDropDownControl As Global.DevExpress.XtraEditors.ShowDropDownControlEventHandler

        Private ReadOnly Property ArrowShown As Boolean
            Get
                Return DropDownArrowStyle <> DropDownArrowStyle.Hide AndAlso ShowArrowButton
            End Get
        End Property

        Protected Overrides Sub OnMouseUp(ByVal e As Global.System.Windows.Forms.MouseEventArgs)
            If e.Button = Global.System.Windows.Forms.MouseButtons.Left AndAlso ArrowShown AndAlso e.X >= Width - ArrowWidth AndAlso ClientRectangle.Contains(e.Location) Then
                ' The arrow part: open the drop-down instead of clicking.
                Capture = False
                RaiseEvent ArrowButtonClick(Me, Global.System.EventArgs.Empty)
                ShowDropDown()
                Return
            End If
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnClick(ByVal e As Global.System.EventArgs)
            MyBase.OnClick(e)
            If Not ArrowShown Then ShowDropDown()
        End Sub

        ' Shows DropDownControl below the button unless a ShowDropDownControl handler disallows it.
        Private Sub ShowDropDown()
            If DropDownControl Is Nothing Then Return
            Dim args As New ShowDropDownControlEventArgs()
            RaiseEvent ShowDropDownControl(Me, args)
            If Not args.Allow Then Return
            ' The drop-down opens here only when DropDownControl has a public ShowPopup method
            ' taking a Point; any other object is silently not shown. DevExpress types this
            ' property as its drop-down control interface and shows the popup menus and containers
            ' that implement it.
            Dim show = DropDownControl.GetType().GetMethod("ShowPopup", New Global.System.Type() {GetType(Global.System.Drawing.Point)})
            If show IsNot Nothing Then show.Invoke(DropDownControl, New Object() {PointToScreen(New Global.System.Drawing.Point(0, Height))})
        End Sub

        Public Sub HideDropDown()
            If DropDownControl Is Nothing Then Return
            Dim hide = DropDownControl.GetType().GetMethod("HidePopup", Global.System.Type.EmptyTypes)
            If hide IsNot Nothing Then hide.Invoke(DropDownControl, Nothing)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As Global.System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            If Not ArrowShown Then Return
            Dim x = Width - ArrowWidth
            Dim cy = Height \ 2
            Using pen As New Global.System.Drawing.Pen(Global.System.Drawing.SystemColors.ControlDark)
                e.Graphics.DrawLine(pen, x, 4, x, Height - 5)
            End Using
            Dim color = If(Enabled, ForeColor, Global.System.Drawing.SystemColors.GrayText)
            Using brush As New Global.System.Drawing.SolidBrush(color)
                e.Graphics.FillPolygon(brush, New Global.System.Drawing.Point() {New Global.System.Drawing.Point(x + 4, cy - 2), New Global.System.Drawing.Point(x + 12, cy - 2), New Global.System.Drawing.Point(x + 8, cy + 2)})
            End Using
        End Sub
    End Class

End Namespace
