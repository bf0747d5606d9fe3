' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UserDesigner), built on System.Windows.Forms.
' A plain report designer window: the report's bands and controls in a tree, the selected one's
' properties in a property grid, a label can be added to a band, the report previewed, and saved back
' to the layout file it was loaded from.

Namespace DevExpress.XtraReports.UserDesigner

    ''' <summary>
    ''' A plain window that shows the report's bands and controls in a tree, edits the selected item
    ''' in a property grid, adds labels, previews, and saves to the report's LayoutFile. Unlike the
    ''' DevExpress end-user designer, it has no visual design surface, ribbon or drag and drop.
    ''' </summary>
    Public Class XRDesignForm
        Inherits Global.System.Windows.Forms.Form

        Private ReadOnly _tree As New TreeView() With {.Dock = DockStyle.Left, .Width = 260, .HideSelection = False}
        Private ReadOnly _properties As New PropertyGrid() With {.Dock = DockStyle.Fill}
        Private _report As Global.DevExpress.XtraReports.UI.XtraReport

        Public Sub New()
            Text = "Report Designer"
            Width = 900
            Height = 640
            StartPosition = FormStartPosition.CenterScreen
            Dim bar As New ToolStrip()
            bar.Items.Add(New ToolStripButton("Save", Nothing, Sub(s, e) SaveReport()))
            bar.Items.Add(New ToolStripButton("Add Label", Nothing, Sub(s, e) AddLabel()))
            bar.Items.Add(New ToolStripButton("Preview", Nothing, Sub(s, e)
                                                                       If _report Is Nothing Then Return
                                                                       _report.CreateDocument()
                                                                       _report.ShowPreviewDialog()
                                                                   End Sub))
            bar.Items.Add(New ToolStripButton("Close", Nothing, Sub(s, e) Close()))
            Controls.Add(_properties)
            Controls.Add(New Splitter() With {.Dock = DockStyle.Left})
            Controls.Add(_tree)
            Controls.Add(bar)
            AddHandler _tree.AfterSelect, Sub(s, e) _properties.SelectedObject = e.Node.Tag
        End Sub

        Public Sub OpenReport(ByVal report As Global.DevExpress.XtraReports.UI.XtraReport)
            _report = report
            FillTree()
        End Sub

        Private Sub FillTree()
            _tree.Nodes.Clear()
            If _report Is Nothing Then Return
            Dim root = _tree.Nodes.Add(If(_report.Name = "", _report.GetType().Name, _report.Name))
            root.Tag = _report
            Dim add As Action(Of TreeNode, Global.DevExpress.XtraReports.UI.XRControl) = Nothing
            add = Sub(parent As TreeNode, c As Global.DevExpress.XtraReports.UI.XRControl)
                      Dim node = parent.Nodes.Add(c.GetType().Name & " " & c.Name)
                      node.Tag = c
                      Dim band = TryCast(c, Global.DevExpress.XtraReports.UI.XtraReportBase)
                      If band IsNot Nothing Then
                          For Each b In band.Bands
                              If b IsNot Nothing Then add(node, b)
                          Next
                      End If
                      For Each child In c.Controls
                          If child IsNot Nothing Then add(node, child)
                      Next
                  End Sub
            For Each b In _report.Bands
                If b IsNot Nothing Then add(root, b)
            Next
            root.ExpandAll()
        End Sub

        ' A new label at the top left of the selected band (or of the band holding the selected control).
        Private Sub AddLabel()
            Dim node = _tree.SelectedNode
            While node IsNot Nothing AndAlso Not TypeOf node.Tag Is Global.DevExpress.XtraReports.UI.Band
                node = node.Parent
            End While
            If node Is Nothing OrElse TypeOf node.Tag Is Global.DevExpress.XtraReports.UI.XtraReport Then Return
            Dim band = DirectCast(node.Tag, Global.DevExpress.XtraReports.UI.Band)
            Dim label As New Global.DevExpress.XtraReports.UI.XRLabel() With {.Name = "XrLabel" & (band.Controls.Count + 1), .Text = "Label", .SizeF = New SizeF(100, 20)}
            band.Controls.Add(label)
            FillTree()
        End Sub

        Private Sub SaveReport()
            If _report Is Nothing OrElse String.IsNullOrEmpty(_report.LayoutFile) Then Return
            _report.SaveLayout(_report.LayoutFile)
        End Sub
    End Class

End Namespace
