' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler.Drawing), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler.Drawing

    Public Class SchedulerHitInfo

        Public Sub New()
        End Sub

        Public ReadOnly Property ViewInfo As New Global.DevExpress.XtraScheduler.Drawing.SchedulerHitInfoViewInfo()
    End Class

    Public Class SchedulerHitInfoViewInfo
        Public Property Resource As Global.DevExpress.XtraScheduler.Resource
    End Class

End Namespace
