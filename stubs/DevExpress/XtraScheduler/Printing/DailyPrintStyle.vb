' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler.Printing), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler.Printing

    Public Class DailyPrintStyle

        Public Sub New()
        End Sub

    End Class

End Namespace
