' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler.iCalendar), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler.iCalendar

    Public Class iCalendarExporter
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(ByVal arg1 As Global.DevExpress.XtraScheduler.SchedulerStorage)
            Me.New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property CustomPropertyIndentifier As String = ""
        Public Function Export(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property ProductIdentifier As String = ""
    End Class

End Namespace
