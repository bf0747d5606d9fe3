' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler

    Public Class TimeScaleQuarter
        Inherits Global.DevExpress.XtraScheduler.TimeScale

        Public Sub New()
        End Sub

    End Class

End Namespace
