' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking), built on System.Windows.Forms.
' A dock panel: a panel with a caption bar (Text, and a close box when Options.ShowCloseButton) docked to a side
' of its parent. Visibility Hidden hides it; inside an AutoHideContainer, AutoHide shows it as a tab that slides
' it out. Closing raises the manager's ClosingPanel, which may cancel; a Visibility change raises VisibilityChanged.

Namespace DevExpress.XtraBars.Docking

    Public Class DockPanel
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Friend Const CaptionHeight As Integer = 22
        Private _visibility As DockVisibility
        Private _dock As DockingStyle
        Private _tabText As String = ""

        Public Sub New()
            Padding = New Padding(2, CaptionHeight, 2, 2)
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Property DockVertical As Global.DevExpress.Utils.DefaultBoolean
        Public Property FloatSize As Global.System.Drawing.Size
        Public Property FloatVertical As Boolean
        Public Property ID As Global.System.Guid
        Public Property Image As Global.System.Drawing.Image
        Public ReadOnly Property Options As New Global.DevExpress.XtraBars.Docking.DockPanelOptions()
        Public Property OriginalSize As Global.System.Drawing.Size
        Public Property SavedDock As Global.DevExpress.XtraBars.Docking.DockingStyle
        Public Property SavedIndex As Integer
        Public Event VisibilityChanged As Global.DevExpress.XtraBars.Docking.VisibilityChangedEventHandler

        ' The DockManager that registered the panel.
        Friend Property Manager As DockManager

        ' The number of dock panels inside this one.
        Public ReadOnly Property Count As Integer
            Get
                Dim n As Integer = 0
                For Each child As Control In Controls
                    If TypeOf child Is DockPanel Then n += 1
                Next
                Return n
            End Get
        End Property

        Public Shadows Property Dock As Global.DevExpress.XtraBars.Docking.DockingStyle
            Get
                Return _dock
            End Get
            Set(ByVal value As Global.DevExpress.XtraBars.Docking.DockingStyle)
                _dock = value
                ApplyDock()
            End Set
        End Property

        ' The text of the panel's auto-hide tab; Text when empty.
        Public Property TabText As String
            Get
                Return _tabText
            End Get
            Set(ByVal value As String)
                _tabText = If(value, "")
                If Container IsNot Nothing Then Container.UpdateTabs()
            End Set
        End Property

        Public Property Visibility As Global.DevExpress.XtraBars.Docking.DockVisibility
            Get
                Return _visibility
            End Get
            Set(ByVal value As Global.DevExpress.XtraBars.Docking.DockVisibility)
                If _visibility = value Then Return
                _visibility = value
                ApplyVisibility()
                RaiseEvent VisibilityChanged(Me, New Global.DevExpress.XtraBars.Docking.VisibilityChangedEventArgs() With {.Visibility = value})
            End Set
        End Property

        Friend ReadOnly Property Container As AutoHideContainer
            Get
                Return TryCast(Parent, AutoHideContainer)
            End Get
        End Property

        Private Sub ApplyDock()
            If Container IsNot Nothing Then Return
            Select Case _dock
                Case DockingStyle.Left : MyBase.Dock = DockStyle.Left
                Case DockingStyle.Right : MyBase.Dock = DockStyle.Right
                Case DockingStyle.Top : MyBase.Dock = DockStyle.Top
                Case DockingStyle.Bottom : MyBase.Dock = DockStyle.Bottom
                Case DockingStyle.Fill : MyBase.Dock = DockStyle.Fill
                Case Else : MyBase.Dock = DockStyle.None
            End Select
        End Sub

        Private Sub ApplyVisibility()
            If Container IsNot Nothing Then
                Container.UpdateTabs()
            Else
                Visible = _visibility <> DockVisibility.Hidden
            End If
        End Sub

        Protected Overrides Sub OnParentChanged(ByVal e As Global.System.EventArgs)
            MyBase.OnParentChanged(e)
            If Container IsNot Nothing Then
                MyBase.Dock = DockStyle.Fill
                Container.UpdateTabs()
            Else
                ApplyDock()
                ApplyVisibility()
            End If
        End Sub

        Private ReadOnly Property CloseBox As Rectangle
            Get
                Return New Rectangle(Width - CaptionHeight, 2, CaptionHeight - 4, CaptionHeight - 4)
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim caption As New Rectangle(0, 0, Width, CaptionHeight - 2)
            Using back As New SolidBrush(SystemColors.InactiveCaption)
                e.Graphics.FillRectangle(back, caption)
            End Using
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(4, 0, Width - CaptionHeight - 4, CaptionHeight - 2), SystemColors.InactiveCaptionText,
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            ' Only a close box is drawn, and Options.ShowAutoHideButton and ShowMaximizeButton are
            ' never read. DevExpress instead shows auto-hide and maximize buttons in the caption
            ' according to those options.
            If Options.ShowCloseButton Then
                TextRenderer.DrawText(e.Graphics, "x", Font, CloseBox, SystemColors.InactiveCaptionText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If Options.ShowCloseButton AndAlso CloseBox.Contains(e.Location) Then
                Close()
            ElseIf e.Y < CaptionHeight AndAlso Container IsNot Nothing Then
                Container.Collapse()
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As Global.System.EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
            If Container IsNot Nothing Then Container.UpdateTabs()
        End Sub

        ' Hides the panel unless the manager's ClosingPanel cancels.
        Friend Sub Close()
            If Manager IsNot Nothing AndAlso Manager.RaiseClosingPanel(Me) Then Return
            Visibility = DockVisibility.Hidden
        End Sub
    End Class

    Public Class DockPanelOptions
        Public Property AllowDockBottom As Boolean = True
        Public Property AllowDockTop As Boolean = True
        Public Property ShowAutoHideButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowMaximizeButton As Boolean = True
    End Class

End Namespace
