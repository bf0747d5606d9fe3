' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking), built on System.Windows.Forms.
' Manages the dock panels of its Form: EndInit registers them (RegisterDockPanel), a panel's close raises
' ClosingPanel, and SaveLayoutToXml/RestoreLayoutFromXml keep each panel's visibility and size in a file.

Namespace DevExpress.XtraBars.Docking

    Public Class DockManager
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            For Each panel As DockPanel In Panels()
                If panel.Manager Is Me Then Continue For
                panel.Manager = Me
                RaiseEvent RegisterDockPanel(Me, New DockPanelEventArgs() With {.Panel = panel})
            Next
        End Sub

        Public ReadOnly Property AutoHideContainers As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.Docking.AutoHideContainer)
        Public Property Controller As Global.DevExpress.XtraBars.BarAndDockingController
        Public ReadOnly Property DockingOptions As New Global.DevExpress.XtraBars.Docking.DockManagerDockingOptions()
        Public Property Form As Object
        Public Property LayoutVersion As String = ""
        Public ReadOnly Property RootPanels As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.Docking.DockPanel)
        Public ReadOnly Property TopZIndexControls As New Global.DevExpress.Utils.DXCollection(Of String)
        Public Event ClosingPanel As Global.DevExpress.XtraBars.Docking.DockPanelCancelEventHandler
        Public Event RegisterDockPanel As Global.DevExpress.XtraBars.Docking.DockPanelEventHandler

        ' Every dock panel of the form, the root panels and those in the auto-hide containers.
        Friend Function Panels() As Global.System.Collections.Generic.List(Of DockPanel)
            Dim found As New Global.System.Collections.Generic.List(Of DockPanel)
            For Each panel As DockPanel In RootPanels
                If panel IsNot Nothing AndAlso Not found.Contains(panel) Then found.Add(panel)
            Next
            For Each container As AutoHideContainer In AutoHideContainers
                If container IsNot Nothing Then Collect(container, found)
            Next
            Dim host = TryCast(Form, Control)
            If host IsNot Nothing Then Collect(host, found)
            Return found
        End Function

        Private Shared Sub Collect(ByVal parent As Control, ByVal found As Global.System.Collections.Generic.List(Of DockPanel))
            For Each child As Control In parent.Controls
                Dim panel = TryCast(child, DockPanel)
                If panel IsNot Nothing AndAlso Not found.Contains(panel) Then found.Add(panel)
                If panel IsNot Nothing OrElse TypeOf child Is AutoHideContainer Then Collect(child, found)
            Next
        End Sub

        ' Raises ClosingPanel; True when a handler cancelled the close.
        Friend Function RaiseClosingPanel(ByVal panel As DockPanel) As Boolean
            Dim e As New DockPanelCancelEventArgs() With {.Panel = panel}
            RaiseEvent ClosingPanel(Me, e)
            Return e.Cancel
        End Function

        ' Writes each panel's ID, name, visibility, dock side and size.
        Public Sub SaveLayoutToXml(ByVal path As String)
            ' The file has a layout of its own, a DockLayout root with one flat Panel element per
            ' panel, unlike the DevExpress SaveLayoutToXml, which writes its own serialized layout
            ' that also records how panels are nested and floated.
            Dim doc As New Global.System.Xml.XmlDocument()
            Dim root = doc.CreateElement("DockLayout")
            root.SetAttribute("Version", LayoutVersion)
            doc.AppendChild(root)
            For Each panel As DockPanel In Panels()
                Dim node = doc.CreateElement("Panel")
                node.SetAttribute("ID", panel.ID.ToString())
                node.SetAttribute("Name", panel.Name)
                node.SetAttribute("Visibility", panel.Visibility.ToString())
                node.SetAttribute("Dock", panel.Dock.ToString())
                node.SetAttribute("Width", panel.Width.ToString())
                node.SetAttribute("Height", panel.Height.ToString())
                root.AppendChild(node)
            Next
            doc.Save(path)
        End Sub

        ' Reads a file SaveLayoutToXml wrote and applies it to the panels it names.
        Public Sub RestoreLayoutFromXml(ByVal path As String)
            ' LayoutVersion is written by SaveLayoutToXml but never compared here, unlike
            ' DevExpress, which raises LayoutUpgrade when a restored layout's version differs from
            ' the current one.
            Dim doc As New Global.System.Xml.XmlDocument()
            doc.Load(path)
            Dim panels = Me.Panels()
            For Each node As Global.System.Xml.XmlElement In doc.DocumentElement.SelectNodes("Panel")
                Dim panel = panels.Find(Function(p) p.ID.ToString() = node.GetAttribute("ID") AndAlso (p.ID <> Guid.Empty OrElse p.Name = node.GetAttribute("Name")))
                If panel Is Nothing Then Continue For
                panel.Dock = DirectCast([Enum].Parse(GetType(DockingStyle), node.GetAttribute("Dock")), DockingStyle)
                panel.Width = Integer.Parse(node.GetAttribute("Width"))
                panel.Height = Integer.Parse(node.GetAttribute("Height"))
                panel.Visibility = DirectCast([Enum].Parse(GetType(DockVisibility), node.GetAttribute("Visibility")), DockVisibility)
            Next
        End Sub
    End Class

    Public Class DockManagerDockingOptions
        Public Property ShowAutoHideButton As Boolean
    End Class

End Namespace
