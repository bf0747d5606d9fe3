' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Ribbon), built on System.Windows.Forms.
' The status bar: a strip docked at the bottom of its parent showing its item links.

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>
    ''' Shows its links on a plain ToolStrip rebuilt after changes, and only stores Ribbon, which
    ''' nothing here reads, whereas DevExpress takes the status bar's look from that RibbonControl.
    ''' </summary>
    Public Class RibbonStatusBar
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Private ReadOnly _strip As New ToolStrip() With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .CanOverflow = True}
        Private _rebuildQueued As Boolean

        Public Sub New()
            Dock = DockStyle.Bottom
            Controls.Add(_strip)
            Height = 25
            AddHandler ItemLinks.Changed, AddressOf ItemLinks_Changed
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property ItemLinks As New Global.DevExpress.XtraBars.BarItemLinkCollection()
        Public Property Ribbon As Global.DevExpress.XtraBars.Ribbon.RibbonControl

        Private Sub ItemLinks_Changed(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            If IsHandleCreated AndAlso Not _rebuildQueued Then
                _rebuildQueued = True
                BeginInvoke(New MethodInvoker(AddressOf Rebuild))
            End If
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As Global.System.EventArgs)
            MyBase.OnHandleCreated(e)
            Rebuild()
        End Sub

        Private Sub Rebuild()
            _rebuildQueued = False
            _strip.SuspendLayout()
            Global.DevExpress.XtraBars.BarViews.ClearItems(_strip.Items)
            Global.DevExpress.XtraBars.BarViews.AddLinks(_strip.Items, Nothing, ItemLinks, False)
            _strip.ResumeLayout()
        End Sub
    End Class

End Namespace
