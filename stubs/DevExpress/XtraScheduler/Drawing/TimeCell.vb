' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler.Drawing), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler.Drawing

    Public Class TimeCell

        Public Sub New()
        End Sub

        Public ReadOnly Property Interval As New Global.DevExpress.XtraScheduler.Drawing.TimeCellInterval()
        Public ReadOnly Property Resource As New Global.DevExpress.XtraScheduler.Drawing.TimeCellResource()
    End Class

    Public Class TimeCellInterval
        Public Property Start As Date
    End Class

    Public Class TimeCellResource
        Public Property Id As Integer
    End Class

End Namespace
