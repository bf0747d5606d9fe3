' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler

    Public Class AppointmentBaseCollection
        Inherits Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraScheduler.Appointment)

        Public Sub New()
        End Sub

    End Class

End Namespace
