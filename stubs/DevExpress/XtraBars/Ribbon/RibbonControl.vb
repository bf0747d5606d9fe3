' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Ribbon), built on System.Windows.Forms.
' The ribbon is shown as a menu strip docked at the top of its form: the application button, the quick access
' toolbar links, one menu per page (its groups' links, a separator between groups) and the page header links
' on the right. ApplicationCaption is the caption of the RibbonForm that shows the ribbon.

Namespace DevExpress.XtraBars.Ribbon

    Public Class RibbonControl
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Private ReadOnly _strip As New MenuStrip() With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private _applicationCaption As String = ""
        Private _rebuildQueued As Boolean
        Private _initCount As Integer

        Public Sub New()
            Dock = DockStyle.Top
            Controls.Add(_strip)
            Height = _strip.Height
            ExpandCollapseItem.Visibility = Global.DevExpress.XtraBars.BarItemVisibility.Never
            AddHandler Pages.Changed, AddressOf Links_Changed
            AddHandler Toolbar.ItemLinks.Changed, AddressOf Links_Changed
            AddHandler PageHeaderItemLinks.Changed, AddressOf Links_Changed
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
            _initCount += 1
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            _initCount = Math.Max(0, _initCount - 1)
            If _initCount = 0 Then Rebuild()
        End Sub

        Public Property ApplicationButtonText As String = ""
        Public Property ApplicationIcon As Global.System.Drawing.Image
        ''' <summary>
        ''' AutoSizeItems, ShowToolbarCustomizeItem and TransparentEditors are stored but never read
        ''' by Rebuild, unlike DevExpress, where they change how the ribbon shows its items.
        ''' </summary>
        Public Property AutoSizeItems As Boolean
        Public Property Controller As Global.DevExpress.XtraBars.BarAndDockingController
        Public ReadOnly Property ExpandCollapseItem As New Global.DevExpress.XtraBars.BarButtonItem()
        Public ReadOnly Property Items As New Global.DevExpress.XtraBars.BarItemCollection(Me)
        Public Property MaxItemId As Integer
        ''' <summary>
        ''' Rebuild never shows page categories, while DevExpress shows contextual page categories
        ''' as separate tab groups in the ribbon header.
        ''' </summary>
        Public ReadOnly Property PageCategories As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.Ribbon.RibbonPageCategory)
        Public ReadOnly Property PageHeaderItemLinks As New Global.DevExpress.XtraBars.BarItemLinkCollection()
        Public ReadOnly Property Pages As New Global.DevExpress.XtraBars.Ribbon.RibbonPageCollection()
        Public ReadOnly Property RepositoryItems As New Global.DevExpress.XtraEditors.Repository.RepositoryItemCollection()
        Public Property ShowToolbarCustomizeItem As Boolean
        Public Property StatusBar As Global.DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Public ReadOnly Property Toolbar As New Global.DevExpress.XtraBars.Ribbon.RibbonControlToolbar()
        Public Property ToolbarLocation As Global.DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation
        Public Property TransparentEditors As Boolean
        Public Event ApplicationButtonClick As Global.System.EventHandler
        Public Event ApplicationButtonDoubleClick As Global.System.EventHandler

        Friend Event ApplicationCaptionChanged As Global.System.EventHandler

        Public Property ApplicationCaption As String
            Get
                Return _applicationCaption
            End Get
            Set(ByVal value As String)
                _applicationCaption = If(value, "")
                RaiseEvent ApplicationCaptionChanged(Me, Global.System.EventArgs.Empty)
            End Set
        End Property

        Private Sub Links_Changed(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            If _initCount > 0 OrElse _rebuildQueued Then Return
            If IsHandleCreated Then
                _rebuildQueued = True
                BeginInvoke(New MethodInvoker(AddressOf Rebuild))
            End If
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As Global.System.EventArgs)
            MyBase.OnHandleCreated(e)
            Rebuild()
        End Sub

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If Height <> _strip.Height Then Height = _strip.Height
        End Sub

        ' Builds the strip from the application button, toolbar, pages and page header links.
        Friend Sub Rebuild()
            _rebuildQueued = False
            _strip.SuspendLayout()
            Global.DevExpress.XtraBars.BarViews.ClearItems(_strip.Items)

            Dim appButton As New ToolStripMenuItem(ApplicationButtonText) With {.Image = ApplicationIcon, .DoubleClickEnabled = True,
                                                                                 .ImageScaling = ToolStripItemImageScaling.SizeToFit}
            AddHandler appButton.Click, Sub(sender, e) RaiseEvent ApplicationButtonClick(Me, Global.System.EventArgs.Empty)
            AddHandler appButton.DoubleClick, Sub(sender, e) RaiseEvent ApplicationButtonDoubleClick(Me, Global.System.EventArgs.Empty)
            If ApplicationIcon IsNot Nothing OrElse ApplicationButtonText <> "" Then _strip.Items.Add(appButton)

            ' Only Hidden has any effect here. Above and Below both put the toolbar links on the
            ' strip, while DevExpress places the quick access toolbar above or below the ribbon.
            If ToolbarLocation <> RibbonQuickAccessToolbarLocation.Hidden Then
                Global.DevExpress.XtraBars.BarViews.AddLinks(_strip.Items, Nothing, Toolbar.ItemLinks, False)
            End If

            For Each page As RibbonPage In Pages
                If page Is Nothing Then Continue For
                Dim menu As New ToolStripMenuItem(If(page.Text <> "", page.Text, Global.DevExpress.XtraBars.BarViews.CommandCaption(page, "")))
                menu.DropDownItems.Add(New ToolStripMenuItem(" "))
                Dim shownPage = page
                AddHandler menu.DropDownOpening,
                    Sub(sender, e)
                        Global.DevExpress.XtraBars.BarViews.ClearItems(menu.DropDownItems)
                        shownPage.AddMenuItems(menu.DropDownItems)
                    End Sub
                _strip.Items.Add(menu)
            Next

            Dim headerStart = _strip.Items.Count
            Global.DevExpress.XtraBars.BarViews.AddLinks(_strip.Items, Nothing, PageHeaderItemLinks, False)
            For i As Integer = headerStart To _strip.Items.Count - 1
                _strip.Items(i).Alignment = ToolStripItemAlignment.Right
            Next
            _strip.ResumeLayout()
            If Height <> _strip.Height Then Height = _strip.Height
        End Sub
    End Class

    Public Class RibbonControlToolbar
        Public ReadOnly Property ItemLinks As New Global.DevExpress.XtraBars.BarItemLinkCollection()
        Public Property ShowCustomizeItem As Boolean
    End Class

    ' The pages of a ribbon; it tells the ribbon when it changes.
    Public Class RibbonPageCollection
        Inherits Global.DevExpress.Utils.DXCollection(Of RibbonPage)

        Friend Event Changed As Global.System.EventHandler

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As RibbonPage)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
        End Sub

    End Class

End Namespace
