' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking), built on System.Windows.Forms.
' The edge of a form that holds auto-hidden dock panels: a narrow strip of tabs, one per panel whose Visibility
' is AutoHide; clicking a tab slides its panel out beside the strip (the container widens by the panel's OriginalSize), clicking it again or
' the panel's caption slides it back. A panel whose Visibility is Visible stays slid out; a Hidden one has no tab.

Namespace DevExpress.XtraBars.Docking

    Public Class AutoHideContainer
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Private Const StripWidth As Integer = 24
        Private ReadOnly _strip As New FlowLayoutPanel() With {.FlowDirection = FlowDirection.TopDown, .WrapContents = False, .Width = StripWidth, .Padding = New Padding(1)}
        Private _slid As DockPanel
        Private ReadOnly _order As New Global.System.Collections.Generic.List(Of DockPanel)

        Public Sub New()
            Controls.Add(_strip)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private Iterator Function Panels() As Global.System.Collections.Generic.IEnumerable(Of DockPanel)
            ' In the order they were added; the z-order changes as panels slide out.
            For Each panel As DockPanel In _order.ToArray()
                If panel.Parent Is Me Then Yield panel
            Next
        End Function

        ' Rebuilds the tabs and shows the slid-out panel.
        Friend Sub UpdateTabs()
            For Each tab As Control In _strip.Controls.Cast(Of Control)().ToList()
                tab.Dispose()
            Next
            Dim anyTab As Boolean = False
            For Each panel As DockPanel In Panels()
                If panel.Visibility = DockVisibility.Hidden Then Continue For
                anyTab = True
                Dim tab As New AutoHideTab(panel)
                AddHandler tab.Click, AddressOf Tab_Click
                _strip.Controls.Add(tab)
            Next
            Arrange()
            Visible = anyTab
        End Sub

        Private Sub Tab_Click(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim panel = DirectCast(sender, AutoHideTab).Panel
            _slid = If(Shown() Is panel, Nothing, panel)
            Arrange()
        End Sub

        Friend Sub Collapse()
            _slid = Nothing
            Arrange()
        End Sub

        ' The panel slid out by its tab, else the first panel whose Visibility is Visible.
        Private Function Shown() As DockPanel
            If _slid IsNot Nothing AndAlso _slid.Parent Is Me AndAlso _slid.Visibility <> DockVisibility.Hidden Then Return _slid
            _slid = Nothing
            For Each panel As DockPanel In Panels()
                If panel.Visibility = DockVisibility.Visible Then Return panel
            Next
            Return Nothing
        End Function

        ' Places the strip on the outer edge and the shown panel beside it.
        Private Sub Arrange()
            Dim left As Boolean = Dock = DockStyle.Left
            _strip.Dock = If(left, DockStyle.Left, DockStyle.Right)
            _strip.SendToBack()
            Dim shownPanel = Shown()
            For Each panel As DockPanel In Panels()
                panel.Visible = panel Is shownPanel
            Next
            Dim panelWidth As Integer = 0
            If shownPanel IsNot Nothing Then
                panelWidth = If(shownPanel.OriginalSize.Width > 40, shownPanel.OriginalSize.Width, 200)
                shownPanel.BringToFront()
            End If
            Width = StripWidth + panelWidth
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim panel = TryCast(e.Control, DockPanel)
            If panel IsNot Nothing Then
                If Not _order.Contains(panel) Then _order.Add(panel)
                UpdateTabs()
            End If
        End Sub

        Protected Overrides Sub OnDockChanged(ByVal e As Global.System.EventArgs)
            MyBase.OnDockChanged(e)
            Arrange()
        End Sub

        ' A tab of the strip: the panel's image and its text written downwards.
        Private Class AutoHideTab
            Inherits Control

            Public ReadOnly Panel As DockPanel

            Public Sub New(ByVal panel As DockPanel)
                Me.Panel = panel
                Dim text As String = If(panel.TabText <> "", panel.TabText, panel.Text)
                Using g As Graphics = CreateGraphics()
                    Height = 24 + CInt(g.MeasureString(text, Font).Width)
                End Using
                Width = StripWidth - 4
                Me.Text = text
                Cursor = Cursors.Hand
                SetStyle(ControlStyles.ResizeRedraw, True)
            End Sub

            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                e.Graphics.Clear(SystemColors.Control)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
                If Panel.Image IsNot Nothing Then e.Graphics.DrawImage(Panel.Image, New Rectangle(2, 2, 16, 16))
                e.Graphics.TranslateTransform(Width - 3, 20)
                e.Graphics.RotateTransform(90)
                Using brush As New SolidBrush(ForeColor)
                    e.Graphics.DrawString(Text, Font, brush, 0, 0)
                End Using
            End Sub
        End Class
    End Class

End Namespace
