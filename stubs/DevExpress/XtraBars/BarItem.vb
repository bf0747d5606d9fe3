' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' A bar item is shown through tool strip items (ToolStripButton, ToolStripMenuItem, ...) made by the
' ribbon, status bar or popup menu that links it; changes to Caption, Enabled, Visibility and Glyph reach them all.

Namespace DevExpress.XtraBars

    Public Class BarItem
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility
        Private _glyph As Global.System.Drawing.Image
        Private ReadOnly _views As New Global.System.Collections.Generic.List(Of ToolStripItem)

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property Alignment As Global.DevExpress.XtraBars.BarItemLinkAlignment
        Public Property ButtonGroupTag As String = ""
        Public Property CommandName As String = ""
        Public Property Id As Integer
        Public Property LargeGlyph As Global.System.Drawing.Image
        Public Property Name As String = ""
        Public Property RibbonStyle As Global.DevExpress.XtraBars.Ribbon.RibbonItemStyles
        Public Property Tag As Object

        ' The BarManager or RibbonControl whose Items hold this item.
        Friend Property Owner As Object

        Public Event ItemClick As Global.DevExpress.XtraBars.ItemClickEventHandler

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = If(value, "")
                UpdateViews()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                UpdateViews()
            End Set
        End Property

        Public Property Visibility As Global.DevExpress.XtraBars.BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(ByVal value As Global.DevExpress.XtraBars.BarItemVisibility)
                _visibility = value
                UpdateViews()
            End Set
        End Property

        Public Property Glyph As Global.System.Drawing.Image
            Get
                Return _glyph
            End Get
            Set(ByVal value As Global.System.Drawing.Image)
                _glyph = value
                UpdateViews()
            End Set
        End Property

        ' Repaints the tool strip items that show this item.
        Public Sub Refresh()
            UpdateViews()
            For Each view As ToolStripItem In Views()
                If view.Owner IsNot Nothing Then view.Owner.Update()
            Next
        End Sub

        ' Raises ItemClick on the item and then on its BarManager, as a click on one of its links does.
        Public Overridable Sub PerformClick()
            Dim e As New Global.DevExpress.XtraBars.ItemClickEventArgs() With {.Item = Me}
            RaiseEvent ItemClick(Me, e)
            Dim manager = TryCast(Owner, Global.DevExpress.XtraBars.BarManager)
            If manager IsNot Nothing Then manager.RaiseItemClick(e)
        End Sub

        Friend ReadOnly Property IsShown As Boolean
            Get
                Return _visibility = BarItemVisibility.Always
            End Get
        End Property

        ' Makes the tool strip items for one link of this item: a button on a strip, a menu item in a menu.
        Friend Overridable Function CreateViews(ByVal inMenu As Boolean) As Global.System.Collections.Generic.IEnumerable(Of ToolStripItem)
            Dim view As ToolStripItem
            If inMenu Then
                view = New ToolStripMenuItem()
            Else
                view = New ToolStripButton() With {.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText}
            End If
            AddHandler view.Click, Sub(sender, e) PerformClick()
            Return New ToolStripItem() {Track(view)}
        End Function

        Friend Function Track(ByVal view As ToolStripItem) As ToolStripItem
            _views.Add(view)
            If Alignment = BarItemLinkAlignment.Right Then view.Alignment = ToolStripItemAlignment.Right
            ApplyTo(view)
            Return view
        End Function

        Protected Function Views() As Global.System.Collections.Generic.List(Of ToolStripItem)
            _views.RemoveAll(Function(v) v.IsDisposed)
            Return _views
        End Function

        Protected Sub UpdateViews()
            For Each view As ToolStripItem In Views()
                ApplyTo(view)
            Next
        End Sub

        ' Copies the item's state to one of its tool strip items.
        Protected Overridable Sub ApplyTo(ByVal view As ToolStripItem)
            If Not TypeOf view Is ToolStripControlHost Then view.Text = If(_caption <> "", _caption, BarViews.CommandCaption(Me, CommandName))
            view.Enabled = _enabled
            view.Available = IsShown
            If _glyph IsNot Nothing AndAlso Not TypeOf view Is ToolStripControlHost Then view.Image = _glyph
        End Sub
    End Class

End Namespace
