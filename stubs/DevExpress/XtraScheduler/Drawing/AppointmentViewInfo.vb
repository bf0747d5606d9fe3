' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler.Drawing), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler.Drawing

    Public Class AppointmentViewInfo

        Public Sub New()
        End Sub

        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Property Appointment As Global.DevExpress.XtraScheduler.Appointment
    End Class

End Namespace
