' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Docking

    Public Class DockPanelCancelEventArgs
        Inherits Global.System.ComponentModel.CancelEventArgs

        Public Sub New()
        End Sub

        Public Property Panel As Global.DevExpress.XtraBars.Docking.DockPanel
    End Class

    Public Class DockPanelEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Panel As Global.DevExpress.XtraBars.Docking.DockPanel
    End Class

    Public Class VisibilityChangedEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Visibility As Global.DevExpress.XtraBars.Docking.DockVisibility
    End Class

    Public Delegate Sub DockPanelCancelEventHandler(ByVal sender As Object, ByVal e As DockPanelCancelEventArgs)

    Public Delegate Sub DockPanelEventHandler(ByVal sender As Object, ByVal e As DockPanelEventArgs)

    Public Delegate Sub VisibilityChangedEventHandler(ByVal sender As Object, ByVal e As VisibilityChangedEventArgs)

End Namespace
