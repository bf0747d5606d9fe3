' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler.Printing), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler.Printing

    Public Class MonthlyPrintStyle

        Public Sub New()
        End Sub

        Public ReadOnly Property ResourceOptions As New Global.DevExpress.XtraScheduler.Printing.MonthlyPrintStyleResourceOptions()
    End Class

    Public Class MonthlyPrintStyleResourceOptions
        Public Property GroupType As Global.DevExpress.XtraScheduler.SchedulerGroupType
        Public Property PrintAllResourcesOnOnePage As Boolean
        Public Property ResourcesPerPage As Integer
    End Class

End Namespace
