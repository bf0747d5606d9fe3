' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use. Picking a date shows it in the
' scheduler the navigator is joined to, and the navigator follows the scheduler's start date; DateTime selects a date.
' CustomDrawDayNumberCell handlers draw over each day cell once the calendar has drawn it.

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
        ' The selected date.
        Public Property DateTime As Date
            Get
                Return SelectionStart
            End Get
            Set(ByVal value As Date)
                SetDate(value)
            End Set
        End Property
        Public Property HighlightHolidays As Boolean
        Public Property HotDate As Global.System.Nullable(Of Date)
        Public Property Multiselect As Boolean
        Public Property [ReadOnly] As Boolean
        Private _schedulerControl As Global.DevExpress.XtraScheduler.SchedulerControl
        Public Property SchedulerControl As Global.DevExpress.XtraScheduler.SchedulerControl
            Get
                Return _schedulerControl
            End Get
            Set(ByVal value As Global.DevExpress.XtraScheduler.SchedulerControl)
                If _schedulerControl IsNot Nothing Then RemoveHandler _schedulerControl.VisibleIntervalChanged, AddressOf SchedulerMoved
                _schedulerControl = value
                If _schedulerControl IsNot Nothing Then AddHandler _schedulerControl.VisibleIntervalChanged, AddressOf SchedulerMoved
            End Set
        End Property
        Public Property ShowTodayButton As Boolean = True
        Public Event CustomDrawDayNumberCell As Global.DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventHandler

        Private Sub SchedulerMoved(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim D As Date = _schedulerControl.Start.Date
            If D >= MinDate AndAlso D <= MaxDate AndAlso D <> SelectionStart.Date Then SetDate(D)
        End Sub

        ' The day cells of the months shown, found through HitTest, kept until the size or the months change.
        Private _cells As Global.System.Collections.Generic.Dictionary(Of Date, Global.System.Drawing.Rectangle)
        Private _cellsKey As String

        Private Function DayCells() As Global.System.Collections.Generic.Dictionary(Of Date, Global.System.Drawing.Rectangle)
            Dim Key As String = ClientSize.ToString() & GetDisplayRange(True).Start.ToString("yyyyMMdd") & Font.Size
            If _cells IsNot Nothing AndAlso Key = _cellsKey Then Return _cells
            _cells = New Global.System.Collections.Generic.Dictionary(Of Date, Global.System.Drawing.Rectangle)
            _cellsKey = Key
            For Y As Integer = 1 To ClientSize.Height - 1 Step 2
                For X As Integer = 1 To ClientSize.Width - 1 Step 2
                    Dim Hit As HitTestInfo = HitTest(X, Y)
                    If Hit.HitArea <> HitArea.Date Then Continue For
                    Dim D As Date = Hit.Time.Date
                    Dim R As New Global.System.Drawing.Rectangle(X - 1, Y - 1, 2, 2)
                    Dim Known As Global.System.Drawing.Rectangle
                    _cells(D) = If(_cells.TryGetValue(D, Known), Global.System.Drawing.Rectangle.Union(Known, R), R)
                Next
            Next
            Return _cells
        End Function

        Protected Overrides Sub OnPaint(ByVal e As Global.System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            If CustomDrawDayNumberCellEvent Is Nothing Then Return
            For Each Cell As Global.System.Collections.Generic.KeyValuePair(Of Date, Global.System.Drawing.Rectangle) In DayCells()
                Dim Args As New Global.DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventArgs() With {.Date = Cell.Key, .Bounds = Cell.Value, .Graphics = e.Graphics}
                Args.Style.Font = Font
                RaiseEvent CustomDrawDayNumberCell(Me, Args)
            Next
        End Sub
    End Class

End Namespace
