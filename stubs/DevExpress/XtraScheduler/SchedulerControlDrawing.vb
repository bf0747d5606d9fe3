' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' How SchedulerControl draws its storage: the appointments by resource, ResourcesPerPage resources at a time (the
' scroll bar or the mouse wheel reaches the others), in the Timeline view (a row per resource, a column per day under
' the enabled time scales), the Month view (five weeks), the Week view (one week) and the Day view (DayCount days
' with an all-day area and an hour ruler), each appointment a bar in its label's colour captioned with its subject.

Namespace DevExpress.XtraScheduler

    Partial Public Class SchedulerControl

        Private ReadOnly ResourceScroll As New VScrollBar()
        Private _updatingScroll As Boolean
        ' The one unnamed row the appointments share when the storage has no resources.
        Private Shared ReadOnly NoResource As New Resource() With {.Id = -1}
        Private Const ResourceHeaderWidth As Integer = 120
        Private Const HeaderHeight As Integer = 20
        Private Shared ReadOnly LinePen As New Pen(Color.FromArgb(200, 200, 200))
        Private Shared ReadOnly HeaderBrush As New SolidBrush(Color.FromArgb(235, 235, 225))
        Private Shared ReadOnly TodayBrush As New SolidBrush(Color.FromArgb(255, 244, 200))
        Private Shared ReadOnly WeekendBrush As New SolidBrush(Color.FromArgb(246, 246, 246))

        Private Sub ViewChanged(ByVal sender As Object, ByVal e As EventArgs)
            Invalidate()
        End Sub

        Private Sub ResourceScrollChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _updatingScroll Then Return
            ActiveView.FirstVisibleResourceIndex = ResourceScroll.Value
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If Not ResourceScroll.Visible Then Return
            ResourceScroll.Value = Math.Max(ResourceScroll.Minimum, Math.Min(ResourceScroll.Maximum - ResourceScroll.LargeChange + 1, ResourceScroll.Value - Math.Sign(e.Delta)))
        End Sub

        ' The resources per page of the active view; all of them when it sets none.
        Private Function ResourcesPerPage(ByVal count As Integer) As Integer
            Dim N As Integer
            Select Case ActiveViewType
                Case SchedulerViewType.Timeline : N = Views.TimelineView.ResourcesPerPage
                Case SchedulerViewType.Month : N = Views.MonthView.ResourcesPerPage
                Case SchedulerViewType.Week : N = Views.WeekView.ResourcesPerPage
                Case Else : N = Views.DayView.ResourcesPerPage
            End Select
            If N <= 0 Then N = count
            Return Math.Max(1, N)
        End Function

        ' Shows the scroll bar when there are more resources than fit a page, and returns the page's resources.
        Private Function VisibleResources(ByVal all As List(Of Resource)) As List(Of Resource)
            Dim PerPage As Integer = ResourcesPerPage(all.Count)
            Dim First As Integer = Math.Max(0, Math.Min(ActiveView.FirstVisibleResourceIndex, all.Count - PerPage))
            _updatingScroll = True
            Try
                ResourceScroll.Visible = all.Count > PerPage
                If ResourceScroll.Visible Then
                    ResourceScroll.Minimum = 0
                    ResourceScroll.Maximum = all.Count - 1
                    ResourceScroll.LargeChange = PerPage
                    ResourceScroll.Value = First
                End If
            Finally
                _updatingScroll = False
            End Try
            ActiveView.FirstVisibleResourceIndex = First
            Return all.Skip(First).Take(PerPage).ToList()
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim AllResources As List(Of Resource) = If(Storage Is Nothing, New List(Of Resource), Storage.ResourceList())
            ' Without resources the appointments share one unnamed row.
            If AllResources.Count = 0 Then AllResources.Add(NoResource)
            Dim Shown As List(Of Resource) = VisibleResources(AllResources)
            Dim Appointments As List(Of Appointment) = If(Storage Is Nothing, New List(Of Appointment), Storage.AppointmentList())
            Dim Area As Rectangle = ClientRectangle
            If ResourceScroll.Visible Then Area.Width -= ResourceScroll.Width
            If Area.Width <= ResourceHeaderWidth OrElse Area.Height <= 3 * HeaderHeight Then Return
            Select Case ActiveViewType
                Case SchedulerViewType.Timeline : DrawTimeline(e.Graphics, Area, Shown, Appointments)
                Case SchedulerViewType.Month : DrawWeeks(e.Graphics, Area, Shown, Appointments, 5)
                Case SchedulerViewType.Week : DrawWeeks(e.Graphics, Area, Shown, Appointments, 1)
                Case Else : DrawDays(e.Graphics, Area, Shown, Appointments)
            End Select
        End Sub

        Private Shared Function AppointmentsOf(ByVal r As Resource, ByVal all As List(Of Appointment)) As List(Of Appointment)
            If r Is NoResource Then Return all
            Return all.Where(Function(A) A.ResourceId = r.Id).ToList()
        End Function

        Private Shared Function WeekStart(ByVal d As Date) As Date
            Dim FirstDay As DayOfWeek = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek
            Return d.Date.AddDays(-((7 + d.DayOfWeek - FirstDay) Mod 7))
        End Function

        Private Sub DrawHeader(ByVal g As Graphics, ByVal r As Rectangle, ByVal text As String, ByVal align As StringAlignment)
            g.FillRectangle(HeaderBrush, r)
            g.DrawRectangle(LinePen, r)
            Using F As New StringFormat() With {.Alignment = align, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
                g.DrawString(text, Font, Brushes.Black, New RectangleF(r.X + 2, r.Y, r.Width - 4, r.Height), F)
            End Using
        End Sub

        ' Lays the appointments that fall in [fromDate, toDate) out in lanes from top, each a bar from xOf(start) to
        ' xOf(end); lanes that would pass bottom are left out.
        Private Sub DrawBars(ByVal g As Graphics, ByVal apps As IEnumerable(Of Appointment), ByVal fromDate As Date, ByVal toDate As Date,
                             ByVal xOf As Func(Of Date, Single), ByVal top As Integer, ByVal height As Integer, ByVal bottom As Integer)
            Dim LaneEnds As New List(Of Date)
            For Each A As Appointment In apps.Where(Function(X) X.Start < toDate AndAlso X.End > fromDate).OrderBy(Function(X) X.Start)
                Dim Lane As Integer = LaneEnds.FindIndex(Function(LaneEnd) LaneEnd <= A.Start)
                If Lane < 0 Then
                    LaneEnds.Add(A.End)
                    Lane = LaneEnds.Count - 1
                Else
                    LaneEnds(Lane) = A.End
                End If
                Dim Y As Integer = top + Lane * (height + 2)
                If Y + height > bottom Then Continue For
                Dim X1 As Single = xOf(If(A.Start > fromDate, A.Start, fromDate))
                Dim X2 As Single = xOf(If(A.End < toDate, A.End, toDate))
                Dim Bar As New RectangleF(X1 + 1, Y, Math.Max(4, X2 - X1 - 2), height)
                Dim Back As Color = If(Storage Is Nothing, SystemColors.Window, Storage.LabelColor(A.LabelId))
                Using B As New SolidBrush(Back)
                    g.FillRectangle(B, Bar)
                End Using
                g.DrawRectangle(Pens.DimGray, Bar.X, Bar.Y, Bar.Width, Bar.Height)
                Using F As New StringFormat() With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
                    g.DrawString(If(A.Subject Is Nothing, "", A.Subject.ToString()), Font, Brushes.Black, New RectangleF(Bar.X + 2, Bar.Y, Bar.Width - 3, Bar.Height), F)
                End Using
            Next
        End Sub

        ' Which period of a time scale a day falls in, and how its header reads.
        Private Shared Function PeriodKey(ByVal scale As TimeScale, ByVal d As Date) As Long
            If TypeOf scale Is TimeScaleYear Then Return d.Year
            If TypeOf scale Is TimeScaleQuarter Then Return d.Year * 10L + (d.Month - 1) \ 3
            If TypeOf scale Is TimeScaleMonth Then Return d.Year * 100L + d.Month
            If TypeOf scale Is TimeScaleWeek Then Return WeekStart(d).Ticks
            Return d.Ticks
        End Function

        Private Shared Function PeriodCaption(ByVal scale As TimeScale, ByVal d As Date) As String
            If Not String.IsNullOrEmpty(scale.DisplayFormat) Then Return d.ToString(scale.DisplayFormat)
            If TypeOf scale Is TimeScaleYear Then Return d.ToString("yyyy")
            If TypeOf scale Is TimeScaleQuarter Then Return "Q" & ((d.Month - 1) \ 3 + 1) & " " & d.Year
            If TypeOf scale Is TimeScaleMonth Then Return d.ToString("MMMM yyyy")
            If TypeOf scale Is TimeScaleWeek Then Return WeekStart(d).ToString("dd MMM")
            Return d.ToString("dd")
        End Function

        ' A row per resource and a column per day from Start, under a header row per enabled scale of a day or more.
        Private Sub DrawTimeline(ByVal g As Graphics, ByVal area As Rectangle, ByVal res As List(Of Resource), ByVal apps As List(Of Appointment))
            Dim Scales As List(Of TimeScale) = Views.TimelineView.Scales.Where(Function(S) S IsNot Nothing AndAlso S.Enabled AndAlso Not TypeOf S Is TimeScaleHour AndAlso Not TypeOf S Is TimeScaleFixedInterval).ToList()
            If Not Scales.OfType(Of TimeScaleDay)().Any() Then Scales.Add(New TimeScaleDay())
            Dim DayScale As TimeScaleDay = Scales.OfType(Of TimeScaleDay)().First()
            Dim ColW As Integer = If(DayScale.Width > 0, DayScale.Width, 22)
            Dim Left As Integer = area.Left + ResourceHeaderWidth
            Dim Top As Integer = area.Top + Scales.Count * HeaderHeight
            Dim Days As Integer = Math.Max(1, CInt(Math.Ceiling((area.Right - Left) / ColW)))
            Dim First As Date = Start.Date
            Dim XOf As Func(Of Date, Single) = Function(D) CSng(Left + (D - First).TotalDays * ColW)

            For I As Integer = 0 To Scales.Count - 1
                Dim Y As Integer = area.Top + I * HeaderHeight
                Dim D0 As Integer = 0
                For D As Integer = 1 To Days
                    If D = Days OrElse PeriodKey(Scales(I), First.AddDays(D)) <> PeriodKey(Scales(I), First.AddDays(D0)) Then
                        Dim R As New Rectangle(Left + D0 * ColW, Y, Math.Min((D - D0) * ColW, area.Right - Left - D0 * ColW), HeaderHeight)
                        DrawHeader(g, R, PeriodCaption(Scales(I), First.AddDays(D0)), StringAlignment.Center)
                        D0 = D
                    End If
                Next
            Next
            g.FillRectangle(HeaderBrush, area.Left, area.Top, ResourceHeaderWidth, Top - area.Top)

            Dim RowH As Integer = Math.Max(HeaderHeight, (area.Bottom - Top) \ Math.Max(1, res.Count))
            Dim BarH As Integer = Views.TimelineView.AppointmentDisplayOptions.AppointmentHeight
            If BarH <= 0 Then BarH = 18
            For I As Integer = 0 To res.Count - 1
                Dim Y As Integer = Top + I * RowH
                For D As Integer = 0 To Days - 1
                    Dim Day As Date = First.AddDays(D)
                    Dim Cell As New Rectangle(Left + D * ColW, Y, ColW, RowH)
                    If Day = Date.Today Then
                        g.FillRectangle(TodayBrush, Cell)
                    ElseIf Day.DayOfWeek = DayOfWeek.Saturday OrElse Day.DayOfWeek = DayOfWeek.Sunday Then
                        g.FillRectangle(WeekendBrush, Cell)
                    End If
                    g.DrawRectangle(LinePen, Cell)
                Next
                DrawHeader(g, New Rectangle(area.Left, Y, ResourceHeaderWidth, RowH), res(I).Caption, StringAlignment.Near)
                DrawBars(g, AppointmentsOf(res(I), apps), First, First.AddDays(Days), XOf, Y + 2, BarH, Y + RowH - 1)
            Next
        End Sub

        ' Side by side for each resource: its caption, the day names and the given number of weeks from the week of
        ' Start, each day's cell with its number and the appointments across the week.
        Private Sub DrawWeeks(ByVal g As Graphics, ByVal area As Rectangle, ByVal res As List(Of Resource), ByVal apps As List(Of Appointment), ByVal weeks As Integer)
            Dim First As Date = WeekStart(Start)
            Dim ColumnW As Integer = area.Width \ Math.Max(1, res.Count)
            For I As Integer = 0 To res.Count - 1
                Dim X0 As Integer = area.Left + I * ColumnW
                Dim DayW As Single = ColumnW / 7.0F
                DrawHeader(g, New Rectangle(X0, area.Top, ColumnW, HeaderHeight), res(I).Caption, StringAlignment.Center)
                For D As Integer = 0 To 6
                    DrawHeader(g, New Rectangle(CInt(X0 + D * DayW), area.Top + HeaderHeight, CInt(DayW), HeaderHeight), First.AddDays(D).ToString("ddd"), StringAlignment.Center)
                Next
                Dim Top As Integer = area.Top + 2 * HeaderHeight
                Dim WeekH As Integer = (area.Bottom - Top) \ weeks
                Dim Mine As List(Of Appointment) = AppointmentsOf(res(I), apps)
                For W As Integer = 0 To weeks - 1
                    Dim WeekFirst As Date = First.AddDays(7 * W)
                    Dim Y As Integer = Top + W * WeekH
                    For D As Integer = 0 To 6
                        Dim Day As Date = WeekFirst.AddDays(D)
                        Dim Cell As New Rectangle(CInt(X0 + D * DayW), Y, CInt(DayW), WeekH)
                        If Day = Date.Today Then
                            g.FillRectangle(TodayBrush, Cell)
                        ElseIf weeks > 1 AndAlso Day.Month <> Start.Month Then
                            g.FillRectangle(WeekendBrush, Cell)
                        End If
                        g.DrawRectangle(LinePen, Cell)
                        g.DrawString(If(Day.Day = 1 OrElse (W = 0 AndAlso D = 0), Day.ToString("d MMM"), Day.Day.ToString()), Font, Brushes.Black, Cell.X + 2, Cell.Y + 1)
                    Next
                    Dim Left As Single = X0
                    DrawBars(g, Mine, WeekFirst, WeekFirst.AddDays(7), Function(D) CSng(Left + (D - WeekFirst).TotalDays * DayW), Y + 16, 16, Y + WeekH - 1)
                Next
            Next
        End Sub

        ' For each resource the DayCount days from Start: the all-day area for appointments of a day or more, and the
        ' hours beside the ruler for shorter ones.
        Private Sub DrawDays(ByVal g As Graphics, ByVal area As Rectangle, ByVal res As List(Of Resource), ByVal apps As List(Of Appointment))
            Const RulerW As Integer = 48
            Const AllDayH As Integer = 56
            Dim DayCount As Integer = Math.Max(1, Views.DayView.DayCount)
            Dim First As Date = Start.Date
            Dim ColumnW As Integer = (area.Width - RulerW) \ Math.Max(1, res.Count)
            Dim DayW As Single = ColumnW / CSng(DayCount)
            Dim Top As Integer = area.Top + 2 * HeaderHeight
            Dim HoursTop As Integer = Top + AllDayH
            Dim SlotH As Single = Math.Max(12.0F, (area.Bottom - HoursTop) / 24.0F)
            g.FillRectangle(HeaderBrush, area.Left, area.Top, RulerW, area.Height)
            For H As Integer = 0 To 23
                Dim Y As Single = HoursTop + H * SlotH
                If Y > area.Bottom Then Exit For
                g.DrawLine(LinePen, area.Left, Y, area.Right, Y)
                g.DrawString(New Date(2000, 1, 1, H, 0, 0).ToString("HH:mm"), Font, Brushes.Black, area.Left + 2, Y + 1)
            Next
            For I As Integer = 0 To res.Count - 1
                Dim X0 As Integer = area.Left + RulerW + I * ColumnW
                DrawHeader(g, New Rectangle(X0, area.Top, ColumnW, HeaderHeight), res(I).Caption, StringAlignment.Center)
                For D As Integer = 0 To DayCount - 1
                    Dim Day As Date = First.AddDays(D)
                    Dim DayRect As New Rectangle(CInt(X0 + D * DayW), area.Top + HeaderHeight, CInt(DayW), HeaderHeight)
                    DrawHeader(g, DayRect, Day.ToString("ddd dd"), StringAlignment.Center)
                    Dim Column As New Rectangle(DayRect.X, Top, DayRect.Width, area.Bottom - Top)
                    If Day = Date.Today Then g.FillRectangle(TodayBrush, Column)
                    g.DrawRectangle(LinePen, Column)
                Next
                g.DrawLine(Pens.Gray, X0, HoursTop, X0 + ColumnW, HoursTop)
                Dim Mine As List(Of Appointment) = AppointmentsOf(res(I), apps)
                Dim Left As Single = X0
                DrawBars(g, Mine.Where(Function(A) A.AllDay OrElse A.End - A.Start >= TimeSpan.FromDays(1)), First, First.AddDays(DayCount),
                         Function(D) CSng(Left + (D - First).TotalDays * DayW), Top + 2, 16, HoursTop - 1)
                For Each A As Appointment In Mine.Where(Function(X) Not X.AllDay AndAlso X.End - X.Start < TimeSpan.FromDays(1))
                    Dim DayIndex As Integer = (A.Start.Date - First).Days
                    If DayIndex < 0 OrElse DayIndex >= DayCount Then Continue For
                    Dim Y1 As Single = HoursTop + CSng(A.Start.TimeOfDay.TotalHours) * SlotH
                    Dim Y2 As Single = HoursTop + CSng(Math.Min(24, (A.End - A.Start.Date).TotalHours)) * SlotH
                    Dim Day As Date = A.Start.Date
                    DrawBars(g, {A}, Day, Day.AddDays(1), Function(D) CSng(Left + DayIndex * DayW + If(D > Day, DayW, 0)), CInt(Y1), Math.Max(8, CInt(Y2 - Y1)), area.Bottom)
                Next
            Next
        End Sub

    End Class

End Namespace
