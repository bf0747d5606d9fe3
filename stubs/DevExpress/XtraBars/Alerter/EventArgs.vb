' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Alerter), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Alerter

    Public Class AlertClickEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public ReadOnly Property Info As New Global.DevExpress.XtraBars.Alerter.AlertClickEventArgsInfo()
    End Class

    Public Class AlertClickEventArgsInfo
        Public Property Caption As String = ""
    End Class

    Public Delegate Sub AlertClickEventHandler(ByVal sender As Object, ByVal e As AlertClickEventArgs)

End Namespace
