' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler

    Public Class TimeSlot

        Public Sub New()
        End Sub

        Public Sub New(ByVal value As Global.System.TimeSpan, ByVal displayName As String, ByVal menuCaption As String)
            Me.Value = value
            Me.DisplayName = displayName
            Me.MenuCaption = menuCaption
        End Sub

        Public Property Value As Global.System.TimeSpan
        Public Property DisplayName As String
        Public Property MenuCaption As String

    End Class

End Namespace
