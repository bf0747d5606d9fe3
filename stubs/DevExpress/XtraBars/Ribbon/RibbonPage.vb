' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Ribbon), built on System.Windows.Forms.
' A ribbon page, shown as a menu of the ribbon's strip holding its groups' links.

Namespace DevExpress.XtraBars.Ribbon

    Public Class RibbonPage
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Groups As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.Ribbon.RibbonPageGroup)
        Public Property Name As String = ""
        Public Property [Text] As String = ""

        ' Adds the links of each group, groups parted by a separator headed by the group's text.
        Friend Sub AddMenuItems(ByVal target As ToolStripItemCollection)
            For Each group As RibbonPageGroup In Groups
                If group Is Nothing Then Continue For
                If target.Count > 0 Then target.Add(New ToolStripSeparator())
                Dim caption As String = If(group.Text <> "", group.Text, Global.DevExpress.XtraBars.BarViews.CommandCaption(group, ""))
                If caption <> "" Then
                    target.Add(New ToolStripMenuItem(caption) With {.Enabled = False, .Font = New Font(SystemFonts.MenuFont, FontStyle.Bold)})
                End If
                Global.DevExpress.XtraBars.BarViews.AddLinks(target, Nothing, group.ItemLinks, True)
            Next
        End Sub
    End Class

End Namespace
