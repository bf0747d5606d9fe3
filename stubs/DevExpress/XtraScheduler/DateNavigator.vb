' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler

    Public Class DateNavigator
        Inherits Global.System.Windows.Forms.MonthCalendar
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property BoldAppointmentDates As Boolean
        Public Property BorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
        Public Property DateTime As Date
        Public Property HighlightHolidays As Boolean
        Public Property HotDate As Global.System.Nullable(Of Date)
        Public Property Multiselect As Boolean
        Public Property [ReadOnly] As Boolean
        Public Property SchedulerControl As Global.DevExpress.XtraScheduler.SchedulerControl
        Public Property ShowTodayButton As Boolean = True
        Public Event CustomDrawDayNumberCell As Global.DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventHandler
    End Class

End Namespace
