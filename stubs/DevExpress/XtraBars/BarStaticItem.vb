' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' A static text item, shown as a label.

Namespace DevExpress.XtraBars

    Public Class BarStaticItem
        Inherits Global.DevExpress.XtraBars.BarItem

        Public Sub New()
        End Sub

        Public Property TextAlignment As Object

        Friend Overrides Function CreateViews(ByVal inMenu As Boolean) As Global.System.Collections.Generic.IEnumerable(Of ToolStripItem)
            Dim view As New ToolStripLabel()
            AddHandler view.Click, Sub(sender, e) PerformClick()
            Return New ToolStripItem() {Track(view)}
        End Function
    End Class

End Namespace
