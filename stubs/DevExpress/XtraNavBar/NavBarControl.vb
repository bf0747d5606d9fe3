' Stand-in for the DevExpress WinForms suite (DevExpress.XtraNavBar), built on System.Windows.Forms.
' The nav bar is shown as a scrolling column of group headers; an expanded group shows its visible item links
' (or its ControlContainer). A link click raises LinkClicked on the control, then on the item; a header click
' makes the group active and expands or collapses it. SaveToXml/RestoreFromXml keep the groups' state in a file.

Namespace DevExpress.XtraNavBar

    Public Class NavBarControl
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Private Const HeaderHeight As Integer = 26
        Private Const LinkHeight As Integer = 22
        Private ReadOnly _views As New Global.System.Collections.Generic.List(Of Control)
        Private _updateCount As Integer
        Private _rebuildQueued As Boolean
        Private _activeGroup As NavBarGroup

        Public Sub New()
            Groups = New NavBarElementCollection(Of NavBarGroup)(Me)
            Items = New NavBarElementCollection(Of NavBarItem)(Me)
            AutoScroll = True
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
            _updateCount += 1
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            EndUpdate()
        End Sub

        Public Property ContentButtonHint As String = ""
        Public Property DragDropFlags As Global.DevExpress.XtraNavBar.NavBarDragDrop
        Public ReadOnly Property Groups As Global.DevExpress.XtraNavBar.NavBarElementCollection(Of NavBarGroup)
        Public ReadOnly Property Items As Global.DevExpress.XtraNavBar.NavBarElementCollection(Of NavBarItem)
        Public Property LayoutVersion As String = ""
        Public ReadOnly Property OptionsNavPane As New Global.DevExpress.XtraNavBar.NavBarControlOptionsNavPane()
        Public Property SkinExplorerBarViewScrollStyle As Global.DevExpress.XtraNavBar.SkinExplorerBarViewScrollStyle
        Public Property StoreDefaultPaintStyleName As Boolean
        Public Event BeforeLoadLayout As Global.DevExpress.Utils.LayoutAllowEventHandler
        Public Event GroupCollapsed As Global.DevExpress.XtraNavBar.NavBarGroupEventHandler
        Public Event LinkClicked As Global.DevExpress.XtraNavBar.NavBarLinkEventHandler
        ''' <summary>
        ''' NavDragOver is declared but never raised and DragDropFlags is never read, so this stub
        ''' offers none of the drag-and-drop that the library control supports.
        ''' </summary>
        Public Event NavDragOver As Global.DevExpress.XtraNavBar.ViewInfo.NavBarDragDropEventHandler

        Public Property ActiveGroup As Global.DevExpress.XtraNavBar.NavBarGroup
            Get
                Return _activeGroup
            End Get
            Set(ByVal value As Global.DevExpress.XtraNavBar.NavBarGroup)
                If _activeGroup Is value Then Return
                _activeGroup = value
                RequestRebuild()
            End Set
        End Property

        ' Between BeginUpdate and EndUpdate changes are not shown.
        Public Sub BeginUpdate()
            _updateCount += 1
        End Sub

        Public Sub EndUpdate()
            _updateCount = Math.Max(0, _updateCount - 1)
            If _updateCount = 0 Then Rebuild()
        End Sub

        Friend Sub RequestRebuild()
            If _updateCount > 0 OrElse _rebuildQueued OrElse Not IsHandleCreated Then Return
            _rebuildQueued = True
            BeginInvoke(New MethodInvoker(AddressOf Rebuild))
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As Global.System.EventArgs)
            MyBase.OnHandleCreated(e)
            If _updateCount = 0 Then Rebuild()
        End Sub

        Protected Overrides Sub OnResize(ByVal e As Global.System.EventArgs)
            MyBase.OnResize(e)
            If IsHandleCreated AndAlso _updateCount = 0 Then Rebuild()
        End Sub

        ' Lays the visible groups out top to bottom with their links.
        Private Sub Rebuild()
            _rebuildQueued = False
            If IsDisposed Then Return
            SuspendLayout()
            For Each view As Control In _views
                Controls.Remove(view)
                view.Dispose()
            Next
            _views.Clear()
            Dim width As Integer = Math.Max(40, ClientSize.Width - If(VerticalScroll.Visible, 0, SystemInformation.VerticalScrollBarWidth))
            Dim y As Integer = AutoScrollPosition.Y
            For Each group As NavBarGroup In Groups
                If group Is Nothing Then Continue For
                group.NavBar = Me
                Dim container = group.ControlContainer
                If Not group.Visible Then
                    If container IsNot Nothing Then container.Visible = False
                    Continue For
                End If
                ' Groups are drawn as flat buttons and links as LinkLabels whatever the paint
                ' style. SkinExplorerBarViewScrollStyle and OptionsNavPane are stored but nothing
                ' here reads them, unlike the library, where they set the scrolling style and the
                ' navigation pane width.
                Dim header As New Button() With {
                    .Text = group.Caption, .Image = ScaledImage(If(group.SmallImage, group.LargeImage)),
                    .ImageAlign = ContentAlignment.MiddleLeft, .TextAlign = ContentAlignment.MiddleLeft,
                    .TextImageRelation = TextImageRelation.ImageBeforeText, .FlatStyle = FlatStyle.Flat,
                    .Font = New Font(Font, FontStyle.Bold), .Bounds = New Rectangle(0, y, width, HeaderHeight),
                    .BackColor = If(group Is _activeGroup, SystemColors.GradientActiveCaption, SystemColors.Control)}
                Dim clickedGroup = group
                AddHandler header.Click, Sub(sender, e) HeaderClicked(clickedGroup)
                AddView(header)
                y += HeaderHeight
                If Not group.Expanded Then
                    If container IsNot Nothing Then container.Visible = False
                    Continue For
                End If
                If group.GroupStyle = NavBarGroupStyle.ControlContainer AndAlso container IsNot Nothing Then
                    Dim height As Integer = If(group.GroupClientHeight > 0, group.GroupClientHeight, container.Height)
                    If container.Parent IsNot Me Then Controls.Add(container)
                    container.Bounds = New Rectangle(0, y, width, height)
                    container.Visible = True
                    y += height
                    Continue For
                End If
                For Each link As NavBarItemLink In group.ItemLinks
                    If link Is Nothing OrElse link.Item Is Nothing Then Continue For
                    link.Group = group
                    If link.Item.NavBar Is Nothing Then link.Item.NavBar = Me
                    If Not link.Item.Visible Then Continue For
                    Dim view As New LinkLabel() With {
                        .Text = link.Caption, .TextAlign = ContentAlignment.MiddleLeft, .Enabled = link.Item.Enabled,
                        .LinkBehavior = LinkBehavior.HoverUnderline, .Bounds = New Rectangle(16, y, width - 16, LinkHeight), .AutoEllipsis = True}
                    Dim clickedLink = link
                    AddHandler view.LinkClicked, Sub(sender, e) PerformLinkClick(clickedLink)
                    AddView(view)
                    y += LinkHeight
                Next
            Next
            AutoScrollMinSize = New Size(0, y - AutoScrollPosition.Y)
            ResumeLayout()
        End Sub

        Private Sub AddView(ByVal view As Control)
            _views.Add(view)
            Controls.Add(view)
        End Sub

        Private Shared Function ScaledImage(ByVal image As Image) As Image
            If image Is Nothing OrElse image.Height <= 16 Then Return image
            Return New Bitmap(image, New Size(Math.Max(1, image.Width * 16 \ image.Height), 16))
        End Function

        Private Sub HeaderClicked(ByVal group As NavBarGroup)
            ActiveGroup = group
            group.Expanded = Not group.Expanded
            If Not group.Expanded Then RaiseEvent GroupCollapsed(Me, New NavBarGroupEventArgs() With {.Group = group})
        End Sub

        ' Raises LinkClicked on the control, then on the link's item.
        Friend Sub PerformLinkClick(ByVal link As NavBarItemLink)
            If link Is Nothing OrElse link.Item Is Nothing OrElse Not link.Item.Enabled Then Return
            Dim e As New NavBarLinkEventArgs() With {.Link = link}
            RaiseEvent LinkClicked(Me, e)
            link.Item.RaiseLinkClicked(e)
        End Sub

        ' Writes each group's name, expanded and visible state and the layout version.
        Public Sub SaveToXml(ByVal path As String)
            ' Only each group's name, its Expanded and active flags and LayoutVersion are written,
            ' in a small format of this stub's own. The library writes its full layout in its own
            ' serialization XML, so files from the two cannot be swapped.
            Dim doc As New Global.System.Xml.XmlDocument()
            Dim root = doc.CreateElement("NavBarLayout")
            root.SetAttribute("Version", LayoutVersion)
            doc.AppendChild(root)
            For Each group As NavBarGroup In Groups
                If group Is Nothing Then Continue For
                Dim node = doc.CreateElement("Group")
                node.SetAttribute("Name", group.Name)
                node.SetAttribute("Expanded", group.Expanded.ToString())
                node.SetAttribute("Active", (group Is _activeGroup).ToString())
                root.AppendChild(node)
            Next
            doc.Save(path)
        End Sub

        ' Reads a file SaveToXml wrote; BeforeLoadLayout may refuse it by its version.
        Public Sub RestoreFromXml(ByVal path As String)
            Dim doc As New Global.System.Xml.XmlDocument()
            doc.Load(path)
            Dim root = doc.DocumentElement
            Dim version As Integer = 0
            Integer.TryParse(root.GetAttribute("Version"), version)
            Dim e As New Global.DevExpress.Utils.LayoutAllowEventArgs() With {.PreviousVersion = version}
            RaiseEvent BeforeLoadLayout(Me, e)
            If Not e.Allow Then Return
            BeginUpdate()
            For Each node As Global.System.Xml.XmlElement In root.SelectNodes("Group")
                Dim group = Groups(node.GetAttribute("Name"))
                If group Is Nothing Then Continue For
                group.Expanded = Boolean.Parse(node.GetAttribute("Expanded"))
                If Boolean.Parse(node.GetAttribute("Active")) Then ActiveGroup = group
            Next
            EndUpdate()
        End Sub
    End Class

    Public Class NavBarControlOptionsNavPane
        Public Property ExpandedWidth As Integer
    End Class

End Namespace
