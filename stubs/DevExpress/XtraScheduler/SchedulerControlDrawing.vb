' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' How SchedulerControl draws its storage: the appointments by resource, ResourcesPerPage resources at a time (the
' scroll bar or the mouse wheel reaches the others), in the Timeline view (a row per resource, a column per day under
' the enabled time scales), the Month view (five weeks), the Week view (one week) and the Day view (DayCount days
' with an all-day area and an hour ruler), each appointment a bar in its label's colour captioned with its subject.
' Each time cell goes through CustomDrawTimeCell and each bar through AppointmentViewInfoCustomizing,
' InitAppointmentImages and InitAppointmentDisplayText; where cells and bars lie is kept for the mouse (SchedulerControlMouse.vb).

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
        Private Shared ReadOnly SelectionBrush As New SolidBrush(Color.FromArgb(160, 190, 230))

        ' Where the last paint put each appointment bar and each time cell.
        Private Class BarInfo
            Public Appointment As Appointment
            Public Resource As Resource
            Public Bounds As RectangleF
        End Class
        Private Class CellInfo
            Public Resource As Resource
            Public Start As Date
            Public [End] As Date
            Public Bounds As Rectangle
        End Class
        Private ReadOnly Bars As New List(Of BarInfo)
        Private ReadOnly Cells As New List(Of CellInfo)
        ' The Timeline's rows, one per resource shown (the resources tree lines its rows up with them).
        Friend ReadOnly ResourceRows As New List(Of KeyValuePair(Of Resource, Rectangle))
        Friend Event Painted As EventHandler
        ' The resources tree's auto filter: the resources it keeps are the ones shown.
        Friend Property ResourceTreeFilter As Func(Of Resource, Boolean)
        Private _visibleStart As Date
        Private _visibleEnd As Date
        ' The zoom of the Timeline's day columns and the Day view's hours (the view navigator's zoom items).
        Private _zoom As Single = 1.0F

        Private Sub ViewChanged(ByVal sender As Object, ByVal e As EventArgs)
            Invalidate()
            ' Appointments whose rows left the storage leave the selection.
            If Storage Is Nothing OrElse SelectedAppointments.Count = 0 Then Return
            Dim Current As List(Of Appointment) = Storage.AppointmentList()
            Dim Gone As List(Of Appointment) = SelectedAppointments.Where(Function(A) Not Current.Contains(A)).ToList()
            If Gone.Count = 0 Then Return
            For Each A As Appointment In Gone
                SelectedAppointments.Remove(A)
            Next
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        ' The dates shown by the last paint.
        Friend Function VisibleInterval() As TimeInterval
            If _visibleEnd <= _visibleStart Then Return New TimeInterval(Start.Date, Start.Date.AddDays(1))
            Return New TimeInterval(_visibleStart, _visibleEnd)
        End Function

        Private Sub ResourceScrollChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _updatingScroll Then Return
            ActiveView.FirstVisibleResourceIndex = ResourceScroll.Value
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            ScrollResources(-Math.Sign(e.Delta))
        End Sub

        ' Scrolls the resources by a number of rows.
        Friend Sub ScrollResources(ByVal rows As Integer)
            If Not ResourceScroll.Visible Then Return
            ResourceScroll.Value = Math.Max(ResourceScroll.Minimum, Math.Min(ResourceScroll.Maximum - ResourceScroll.LargeChange + 1, ResourceScroll.Value + rows))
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
            ActiveView.SetFirstVisibleResourceIndex(First)
            Return all.Skip(First).Take(PerPage).ToList()
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Bars.Clear()
            Cells.Clear()
            ResourceRows.Clear()
            If _updateCount > 0 Then Return
            Dim AllResources As List(Of Resource) = If(Storage Is Nothing, New List(Of Resource), Storage.ResourceList())
            If ResourceTreeFilter IsNot Nothing Then AllResources = AllResources.Where(ResourceTreeFilter).ToList()
            ' Without resources (none in the storage, not all filtered out) the appointments share one unnamed row.
            If AllResources.Count = 0 AndAlso (Storage Is Nothing OrElse Storage.Resources.Count = 0) Then AllResources.Add(NoResource)
            Dim Shown As List(Of Resource) = VisibleResources(AllResources)
            Dim Appointments As List(Of Appointment) = If(Storage Is Nothing, New List(Of Appointment), Storage.AppointmentList())
            Dim Area As Rectangle = ClientRectangle
            If ResourceScroll.Visible Then Area.Width -= ResourceScroll.Width
            If Area.Width <= ResourceHeaderWidth OrElse Area.Height <= 3 * HeaderHeight Then Return
            Select Case ActiveViewType
                Case SchedulerViewType.Timeline : DrawTimeline(e.Graphics, Area, Shown, Appointments)
                ' The Month view always shows five weeks in this stub, whereas DevExpress takes
                ' the number of weeks from the Month view's WeekCount.
                Case SchedulerViewType.Month : DrawWeeks(e.Graphics, Area, Shown, Appointments, 5)
                Case SchedulerViewType.Week : DrawWeeks(e.Graphics, Area, Shown, Appointments, 1)
                Case Else : DrawDays(e.Graphics, Area, Shown, Appointments)
            End Select
            DrawDragTarget(e.Graphics)
            RaiseEvent Painted(Me, EventArgs.Empty)
        End Sub

        ' The dashed outline of where a dragged appointment would go: the cells of its resource it covers.
        Private Sub DrawDragTarget(ByVal g As Graphics)
            If _dragEdited Is Nothing Then Return
            Dim Target As Rectangle = Rectangle.Empty
            For Each C As CellInfo In Cells
                If C.Resource.Id <> _dragEdited.ResourceId OrElse C.Start >= _dragEdited.End OrElse C.End <= _dragEdited.Start Then Continue For
                Target = If(Target.IsEmpty, C.Bounds, Rectangle.Union(Target, C.Bounds))
            Next
            If Target.IsEmpty Then Return
            Using P As New Pen(Color.Black, 2) With {.DashStyle = Drawing2D.DashStyle.Dash}
                g.DrawRectangle(P, Target.X + 1, Target.Y + 1, Target.Width - 2, Math.Min(Target.Height - 2, 22))
            End Using
        End Sub

        ' A time cell: recorded for the mouse, then drawn by the CustomDrawTimeCell handler or in the default way (its
        ' background, the selection, the grid lines).
        Private Sub DrawCell(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal res As Resource, ByVal start As Date, ByVal [end] As Date, ByVal back As Brush)
            Cells.Add(New CellInfo() With {.Resource = res, .Start = start, .End = [end], .Bounds = bounds})
            Dim DrawDefault As Action = Sub()
                                            If back IsNot Nothing Then g.FillRectangle(back, bounds)
                                            If IsSelectedCell(res, start, [end]) Then g.FillRectangle(SelectionBrush, bounds)
                                            g.DrawRectangle(LinePen, bounds)
                                        End Sub
            Dim Cell As New Drawing.TimeCell()
            Cell.Interval.Start = start
            Cell.Resource.Id = res.Id
            Dim E As New CustomDrawObjectEventArgs() With {.Bounds = bounds, .ObjectInfo = Cell}
            E.Cache.Graphics = g
            E.DefaultDraw = DrawDefault
            RaiseEvent CustomDrawTimeCell(Me, E)
            If Not E.Handled Then DrawDefault()
        End Sub

        Private Function IsSelectedCell(ByVal res As Resource, ByVal start As Date, ByVal [end] As Date) As Boolean
            If SelectedAppointments.Count > 0 OrElse SelectedResource Is Nothing OrElse SelectedResource.Id <> res.Id Then Return False
            Return SelectedInterval.End > SelectedInterval.Start AndAlso start >= SelectedInterval.Start AndAlso [end] <= SelectedInterval.End
        End Function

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

        ' Lays the appointments of a resource that fall in [fromDate, toDate) out in lanes from top, each a bar from
        ' xOf(start) to xOf(end); lanes that would pass bottom are left out.
        Private Sub DrawBars(ByVal g As Graphics, ByVal res As Resource, ByVal apps As IEnumerable(Of Appointment), ByVal fromDate As Date, ByVal toDate As Date,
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
                DrawBar(g, res, A, New RectangleF(X1 + 1, Y, Math.Max(4, X2 - X1 - 2), height))
            Next
        End Sub

        ' One appointment bar: its colours from AppointmentViewInfoCustomizing, its images from InitAppointmentImages and
        ' its text from InitAppointmentDisplayText; a selected one gets a thick border.
        Private Sub DrawBar(ByVal g As Graphics, ByVal res As Resource, ByVal a As Appointment, ByVal bar As RectangleF)
            Bars.Add(New BarInfo() With {.Appointment = a, .Resource = res, .Bounds = bar})
            Dim Info As New Drawing.AppointmentViewInfo() With {.Appointment = a}
            Info.Appearance.BackColor = If(Storage Is Nothing, SystemColors.Window, Storage.LabelColor(a.LabelId))
            Info.Appearance.ForeColor = Color.Black
            RaiseEvent AppointmentViewInfoCustomizing(Me, New AppointmentViewInfoCustomizingEventArgs() With {.ViewInfo = Info})
            Using B As New SolidBrush(If(Info.Appearance.BackColor.IsEmpty, SystemColors.Window, Info.Appearance.BackColor))
                g.FillRectangle(B, bar)
            End Using
            If SelectedAppointments.Contains(a) Then
                Using P As New Pen(Color.Navy, 2)
                    g.DrawRectangle(P, bar.X, bar.Y, bar.Width, bar.Height)
                End Using
            Else
                g.DrawRectangle(Pens.DimGray, bar.X, bar.Y, bar.Width, bar.Height)
            End If
            Dim TextLeft As Single = bar.X + 2
            Dim Images As New AppointmentImagesEventArgs() With {.Appointment = a}
            RaiseEvent InitAppointmentImages(Me, Images)
            Dim ImageSize As Single = Math.Min(16, bar.Height - 2)
            For Each I As Drawing.AppointmentImageInfo In Images.ImageInfoList
                If I Is Nothing OrElse I.Image Is Nothing OrElse TextLeft + ImageSize > bar.Right Then Continue For
                g.DrawImage(I.Image, TextLeft, bar.Y + (bar.Height - ImageSize) / 2, ImageSize, ImageSize)
                TextLeft += ImageSize + 1
            Next
            Dim Text As New AppointmentDisplayTextEventArgs(a, If(a.Subject Is Nothing, "", a.Subject.ToString()))
            RaiseEvent InitAppointmentDisplayText(Me, Text)
            Using F As New StringFormat() With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
                Using B As New SolidBrush(If(Info.Appearance.ForeColor.IsEmpty, Color.Black, Info.Appearance.ForeColor))
                    g.DrawString(If(Text.Text, ""), Font, B, New RectangleF(TextLeft, bar.Y, Math.Max(0, bar.Right - TextLeft - 1), bar.Height), F)
                End Using
            End Using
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
            ' Hour and fixed-interval scales are dropped and a day scale is always added below, so
            ' the Timeline's columns are always whole days in this stub. DevExpress's Timeline can
            ' instead use an enabled hour or fixed-interval scale as its smallest unit and draw a
            ' cell for each such period.
            Dim Scales As List(Of TimeScale) = Views.TimelineView.Scales.Where(Function(S) S IsNot Nothing AndAlso S.Enabled AndAlso Not TypeOf S Is TimeScaleHour AndAlso Not TypeOf S Is TimeScaleFixedInterval).ToList()
            ' Without scales of its own the Timeline shows months over days.
            If Views.TimelineView.Scales.Count = 0 Then Scales.Add(New TimeScaleMonth())
            If Not Scales.OfType(Of TimeScaleDay)().Any() Then Scales.Add(New TimeScaleDay())
            Dim DayScale As TimeScaleDay = Scales.OfType(Of TimeScaleDay)().First()
            Dim ColW As Integer = Math.Max(6, CInt(If(DayScale.Width > 0, DayScale.Width, 22) * _zoom))
            Dim HeaderW As Integer = If(Views.TimelineView.ShowResourceHeaders, ResourceHeaderWidth, 0)
            Dim Left As Integer = area.Left + HeaderW
            Dim Top As Integer = area.Top + Scales.Count * HeaderHeight
            Dim Days As Integer = Math.Max(1, CInt(Math.Ceiling((area.Right - Left) / ColW)))
            Dim First As Date = Start.Date
            Dim XOf As Func(Of Date, Single) = Function(D) CSng(Left + (D - First).TotalDays * ColW)
            _visibleStart = First
            _visibleEnd = First.AddDays(Days)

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
            If HeaderW > 0 Then g.FillRectangle(HeaderBrush, area.Left, area.Top, HeaderW, Top - area.Top)

            Dim RowH As Integer = Math.Max(HeaderHeight, (area.Bottom - Top) \ Math.Max(1, res.Count))
            Dim BarH As Integer = Views.TimelineView.AppointmentDisplayOptions.AppointmentHeight
            If BarH <= 0 Then BarH = 18
            For I As Integer = 0 To res.Count - 1
                Dim Y As Integer = Top + I * RowH
                For D As Integer = 0 To Days - 1
                    Dim Day As Date = First.AddDays(D)
                    Dim Cell As New Rectangle(Left + D * ColW, Y, ColW, RowH)
                    Dim Back As Brush = If(Day = Date.Today, TodayBrush, If(Day.DayOfWeek = DayOfWeek.Saturday OrElse Day.DayOfWeek = DayOfWeek.Sunday, WeekendBrush, Nothing))
                    DrawCell(g, Cell, res(I), Day, Day.AddDays(1), Back)
                Next
                If HeaderW > 0 Then DrawHeader(g, New Rectangle(area.Left, Y, HeaderW, RowH), res(I).Caption, StringAlignment.Near)
                ResourceRows.Add(New KeyValuePair(Of Resource, Rectangle)(res(I), New Rectangle(area.Left, Y, area.Width, RowH)))
                DrawBars(g, res(I), AppointmentsOf(res(I), apps), First, First.AddDays(Days), XOf, Y + 2, BarH, Y + RowH - 1)
            Next
        End Sub

        ' Side by side for each resource: its caption, the day names and the given number of weeks from the week of
        ' Start, each day's cell with its number and the appointments across the week.
        Private Sub DrawWeeks(ByVal g As Graphics, ByVal area As Rectangle, ByVal res As List(Of Resource), ByVal apps As List(Of Appointment), ByVal weeks As Integer)
            Dim First As Date = WeekStart(Start)
            _visibleStart = First
            _visibleEnd = First.AddDays(7 * weeks)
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
                        Dim Back As Brush = If(Day = Date.Today, TodayBrush, If(weeks > 1 AndAlso Day.Month <> Start.Month, WeekendBrush, Nothing))
                        DrawCell(g, Cell, res(I), Day, Day.AddDays(1), Back)
                        g.DrawString(If(Day.Day = 1 OrElse (W = 0 AndAlso D = 0), Day.ToString("d MMM"), Day.Day.ToString()), Font, Brushes.Black, Cell.X + 2, Cell.Y + 1)
                    Next
                    Dim Left As Single = X0
                    DrawBars(g, res(I), Mine, WeekFirst, WeekFirst.AddDays(7), Function(D) CSng(Left + (D - WeekFirst).TotalDays * DayW), Y + 16, 16, Y + WeekH - 1)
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
            _visibleStart = First
            _visibleEnd = First.AddDays(DayCount)
            Dim ColumnW As Integer = (area.Width - RulerW) \ Math.Max(1, res.Count)
            Dim DayW As Single = ColumnW / CSng(DayCount)
            Dim Top As Integer = area.Top + 2 * HeaderHeight
            Dim HoursTop As Integer = Top + AllDayH
            ' The Day view's slots are always one hour tall in this stub. DevExpress divides the
            ' hours by the Day view's TimeScale instead.
            Dim SlotH As Single = Math.Max(12.0F, (area.Bottom - HoursTop) / 24.0F) * _zoom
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
                    DrawCell(g, New Rectangle(DayRect.X, Top, DayRect.Width, AllDayH), res(I), Day, Day.AddDays(1), If(Day = Date.Today, TodayBrush, Nothing))
                    For H As Integer = 0 To 23
                        Dim Y As Integer = CInt(HoursTop + H * SlotH)
                        If Y > area.Bottom Then Exit For
                        DrawCell(g, New Rectangle(DayRect.X, Y, DayRect.Width, CInt(SlotH)), res(I), Day.AddHours(H), Day.AddHours(H + 1), If(Day = Date.Today, TodayBrush, Nothing))
                    Next
                Next
                g.DrawLine(Pens.Gray, X0, HoursTop, X0 + ColumnW, HoursTop)
                Dim Mine As List(Of Appointment) = AppointmentsOf(res(I), apps)
                Dim Left As Single = X0
                DrawBars(g, res(I), Mine.Where(Function(A) A.AllDay OrElse A.End - A.Start >= TimeSpan.FromDays(1)), First, First.AddDays(DayCount),
                         Function(D) CSng(Left + (D - First).TotalDays * DayW), Top + 2, 16, HoursTop - 1)
                For Each A As Appointment In Mine.Where(Function(X) Not X.AllDay AndAlso X.End - X.Start < TimeSpan.FromDays(1))
                    Dim DayIndex As Integer = (A.Start.Date - First).Days
                    If DayIndex < 0 OrElse DayIndex >= DayCount Then Continue For
                    Dim Y1 As Single = HoursTop + CSng(A.Start.TimeOfDay.TotalHours) * SlotH
                    Dim Y2 As Single = HoursTop + CSng(Math.Min(24, (A.End - A.Start.Date).TotalHours)) * SlotH
                    Dim Day As Date = A.Start.Date
                    DrawBars(g, res(I), {A}, Day, Day.AddDays(1), Function(D) CSng(Left + DayIndex * DayW + If(D > Day, DayW, 0)), CInt(Y1), Math.Max(8, CInt(Y2 - Y1)), area.Bottom)
                Next
            Next
        End Sub

    End Class

End Namespace
