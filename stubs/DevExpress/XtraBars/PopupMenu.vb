' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' A popup menu: ShowPopup shows its links as a context menu at a screen point.

Namespace DevExpress.XtraBars

    Public Class PopupMenu
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _menu As ContextMenuStrip

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property ItemLinks As New Global.DevExpress.XtraBars.BarItemLinkCollection()
        Public ReadOnly Property LinksPersistInfo As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.LinkPersistInfo)
        ''' <summary>
        ''' Manager is never read in this stub. The menu is a plain WinForms ContextMenuStrip, built
        ''' anew each time it opens, rather than a menu painted by the BarManager.
        ''' </summary>
        Public Property Manager As Global.DevExpress.XtraBars.BarManager
        Public Property MenuCaption As String = ""
        Public Property Name As String = ""
        Public Property ShowCaption As Boolean
        Public Event BeforePopup As Global.System.ComponentModel.CancelEventHandler
        Public Event Popup As Global.System.EventHandler

        ' Raises BeforePopup (which may cancel), then shows the links at the screen point.
        Public Sub ShowPopup(ByVal position As Global.System.Drawing.Point)
            Dim e As New Global.System.ComponentModel.CancelEventArgs()
            RaiseEvent BeforePopup(Me, e)
            If e.Cancel Then Return
            HidePopup()
            _menu = New ContextMenuStrip()
            If ShowCaption AndAlso MenuCaption <> "" Then
                _menu.Items.Add(New ToolStripLabel(MenuCaption) With {.Font = New Font(_menu.Font, FontStyle.Bold)})
                _menu.Items.Add(New ToolStripSeparator())
            End If
            BarViews.AddLinks(_menu.Items, LinksPersistInfo, ItemLinks, True)
            Dim menu = _menu
            AddHandler menu.Closed, Sub(sender, args) menu.BeginInvoke(New MethodInvoker(Sub() DisposeMenu(menu)))
            menu.Show(position)
            RaiseEvent Popup(Me, Global.System.EventArgs.Empty)
        End Sub

        Public Sub HidePopup()
            If _menu IsNot Nothing AndAlso Not _menu.IsDisposed Then _menu.Close()
        End Sub

        Private Sub DisposeMenu(ByVal menu As ContextMenuStrip)
            BarViews.ClearItems(menu.Items)
            menu.Dispose()
            If _menu Is menu Then _menu = Nothing
        End Sub
    End Class

End Namespace
