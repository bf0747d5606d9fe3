' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler

    Public Class TimeScale

        Public Sub New()
        End Sub

        Public Property DisplayFormat As String = ""
        Public Property DisplayName As String = ""
        Public Property Enabled As Boolean = True
        Public Property Width As Integer
    End Class

End Namespace
