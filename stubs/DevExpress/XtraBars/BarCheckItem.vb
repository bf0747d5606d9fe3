' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' A check item: a click turns Checked over, then raises ItemClick.

Namespace DevExpress.XtraBars

    Public Class BarCheckItem
        Inherits Global.DevExpress.XtraBars.BarItem

        Private _checked As Boolean

        Public Sub New()
        End Sub

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                If _checked = value Then Return
                _checked = value
                UpdateViews()
            End Set
        End Property

        Public Overrides Sub PerformClick()
            Checked = Not Checked
            MyBase.PerformClick()
        End Sub

        Protected Overrides Sub ApplyTo(ByVal view As ToolStripItem)
            MyBase.ApplyTo(view)
            If TypeOf view Is ToolStripButton Then DirectCast(view, ToolStripButton).Checked = _checked
            If TypeOf view Is ToolStripMenuItem Then DirectCast(view, ToolStripMenuItem).Checked = _checked
        End Sub
    End Class

End Namespace
