' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use. Picking a date shows it in the
' scheduler the navigator is joined to.

Namespace DevExpress.XtraScheduler

    Public Class DateNavigator
        Inherits Global.System.Windows.Forms.MonthCalendar
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
            ' Mono's month calendar leaves out the day numbers at the default 8.25 point font; at 8 points it draws them.
            Font = New Global.System.Drawing.Font(Font.FontFamily, 8.0F)
            AddHandler DateSelected, AddressOf DatePicked
        End Sub

        Private Sub DatePicked(ByVal sender As Object, ByVal e As Global.System.Windows.Forms.DateRangeEventArgs)
            If SchedulerControl IsNot Nothing Then SchedulerControl.Start = e.Start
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
