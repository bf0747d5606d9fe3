' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler

    Public Class AppointmentLabel

        Public Sub New()
        End Sub

        Public Sub New(ByVal color As Global.System.Drawing.Color, ByVal displayName As String, ByVal menuCaption As String)
            Me.Color = color
            Me.DisplayName = displayName
            Me.MenuCaption = menuCaption
        End Sub

        Public Property Color As Global.System.Drawing.Color
        Public Property DisplayName As String
        Public Property MenuCaption As String

    End Class

End Namespace
