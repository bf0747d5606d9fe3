' Stand-in for the DevExpress WinForms suite (DevExpress.XtraNavBar), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraNavBar

    Public Class NavBarGroupEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Group As Global.DevExpress.XtraNavBar.NavBarGroup
    End Class

    Public Class NavBarLinkEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Link As Global.DevExpress.XtraNavBar.NavBarItemLink
    End Class

    Public Delegate Sub NavBarGroupEventHandler(ByVal sender As Object, ByVal e As NavBarGroupEventArgs)

    Public Delegate Sub NavBarLinkEventHandler(ByVal sender As Object, ByVal e As NavBarLinkEventArgs)

End Namespace
