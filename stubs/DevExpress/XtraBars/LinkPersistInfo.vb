' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars

    Public Class LinkPersistInfo

        Public Sub New()
        End Sub

        Public Sub New(ByVal item As Global.DevExpress.XtraBars.BarItem, Optional ByVal beginGroup As Boolean = False)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public Sub New(ByVal userDefine As Global.DevExpress.XtraBars.BarLinkUserDefines, ByVal item As Global.DevExpress.XtraBars.BarItem, ByVal paintStyle As Global.DevExpress.XtraBars.BarItemPaintStyle)
            Me.UserDefine = userDefine
            Me.Item = item
            Me.PaintStyle = paintStyle
        End Sub

        Public Property Item As Global.DevExpress.XtraBars.BarItem
        Public Property BeginGroup As Boolean
        Public Property UserDefine As Global.DevExpress.XtraBars.BarLinkUserDefines
        Public Property PaintStyle As Global.DevExpress.XtraBars.BarItemPaintStyle

    End Class

End Namespace
