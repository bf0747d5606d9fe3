' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' What the mouse does on SchedulerControl, from the bars and cells the last paint laid out: a click selects an
' appointment (Ctrl adds more) or a cell, dragging over cells selects an interval of one resource; dragging an
' appointment moves it where the options and AllowAppointmentEdit allow (AppointmentDrag while moving, the conflict
' check through AllowAppointmentConflicts, then AppointmentDrop, after which the edited values go to the appointment's
' row); a right click shows the menu after PopupMenuShowing; a double click opens the appointment form. The view
' navigator items and the date navigator move the view through the Navigate members here.

Namespace DevExpress.XtraScheduler

    Partial Public Class SchedulerControl

        Private _pressPoint As Point
        Private _pressBar As BarInfo
        Private _pressCell As CellInfo
        Private _dragEdited As Appointment
        Private _dragSource As Appointment

        Private Function BarAt(ByVal pt As Point) As BarInfo
            For I As Integer = Bars.Count - 1 To 0 Step -1
                If Bars(I).Bounds.Contains(pt) Then Return Bars(I)
            Next
            Return Nothing
        End Function

        Private Function CellAt(ByVal pt As Point) As CellInfo
            ' Day view cells: the hour cells lie over the day's column, so the smallest cell under the point wins.
            Return Cells.Where(Function(C) C.Bounds.Contains(pt)).OrderBy(Function(C) C.End - C.Start).FirstOrDefault()
        End Function

        ' The resource of the bar or the cell under a point.
        Friend Function ResourceAt(ByVal pt As Point) As Resource
            Dim Bar As BarInfo = BarAt(pt)
            If Bar IsNot Nothing Then Return RealResource(Bar.Resource)
            Dim Cell As CellInfo = CellAt(pt)
            Return If(Cell Is Nothing, Nothing, RealResource(Cell.Resource))
        End Function

        Private Shared Function RealResource(ByVal r As Resource) As Resource
            Return If(r Is NoResource, Nothing, r)
        End Function

        Private Sub RaiseSelectionChanged()
            Invalidate()
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            _pressPoint = e.Location
            _pressBar = Nothing
            _pressCell = Nothing
            Dim Bar As BarInfo = BarAt(e.Location)
            Dim Cell As CellInfo = CellAt(e.Location)
            If e.Button = MouseButtons.Left OrElse (e.Button = MouseButtons.Right AndAlso OptionsBehavior.SelectOnRightClick) Then
                If Bar IsNot Nothing Then
                    If e.Button = MouseButtons.Left AndAlso (ModifierKeys And Keys.Control) = Keys.Control AndAlso OptionsCustomization.AllowAppointmentMultiSelect Then
                        If SelectedAppointments.Contains(Bar.Appointment) Then SelectedAppointments.Remove(Bar.Appointment) Else SelectedAppointments.Add(Bar.Appointment)
                    ElseIf Not SelectedAppointments.Contains(Bar.Appointment) OrElse e.Button = MouseButtons.Left Then
                        SelectedAppointments.Clear()
                        SelectedAppointments.Add(Bar.Appointment)
                    End If
                    SelectedResource = RealResource(Bar.Resource)
                    _pressBar = Bar
                    RaiseSelectionChanged()
                ElseIf Cell IsNot Nothing Then
                    Dim InSelection As Boolean = e.Button = MouseButtons.Right AndAlso IsSelectedCell(Cell.Resource, Cell.Start, Cell.End)
                    If Not InSelection Then
                        SelectedAppointments.Clear()
                        SelectedResource = RealResource(Cell.Resource)
                        SelectedInterval.Start = Cell.Start
                        SelectedInterval.End = Cell.End
                    End If
                    _pressCell = Cell
                    RaiseSelectionChanged()
                End If
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button <> MouseButtons.Left Then Return
            If _pressCell IsNot Nothing Then
                ' Extends the selected interval over the cells of the pressed cell's resource.
                Dim Cell As CellInfo = CellAt(e.Location)
                If Cell Is Nothing OrElse Cell.Resource IsNot _pressCell.Resource OrElse (Cell.End - Cell.Start) <> (_pressCell.End - _pressCell.Start) Then Return
                Dim NewStart As Date = If(Cell.Start < _pressCell.Start, Cell.Start, _pressCell.Start)
                Dim NewEnd As Date = If(Cell.End > _pressCell.End, Cell.End, _pressCell.End)
                If NewStart <> SelectedInterval.Start OrElse NewEnd <> SelectedInterval.End Then
                    SelectedInterval.Start = NewStart
                    SelectedInterval.End = NewEnd
                    RaiseSelectionChanged()
                End If
            ElseIf _pressBar IsNot Nothing Then
                If _dragEdited Is Nothing Then
                    Dim Moved As Size = SystemInformation.DragSize
                    If Math.Abs(e.X - _pressPoint.X) < Moved.Width AndAlso Math.Abs(e.Y - _pressPoint.Y) < Moved.Height Then Return
                    If Not CanDrag(_pressBar.Appointment) Then
                        _pressBar = Nothing
                        Return
                    End If
                    _dragSource = _pressBar.Appointment
                    _dragEdited = _dragSource.Copy()
                End If
                DragTo(e.Location)
            End If
        End Sub

        Private Function CanDrag(ByVal a As Appointment) As Boolean
            If OptionsCustomization.AllowAppointmentDrag = UsedAppointmentType.None Then Return False
            Return AllowEdit()
        End Function

        ' Raises AllowAppointmentEdit for the selected appointment: False when the options or the handler forbid it.
        Private Function AllowEdit() As Boolean
            If OptionsCustomization.AllowAppointmentEdit = UsedAppointmentType.None Then Return False
            Dim E As New AppointmentOperationEventArgs()
            RaiseEvent AllowAppointmentEdit(Me, E)
            Return E.Allow
        End Function

        ' Moves the dragged copy by the days (or hours) between the pressed cell and the cell under the point, onto that
        ' cell's resource, lets AppointmentDrag adjust it, and raises the control's DragOver for the program's handler.
        Private Sub DragTo(ByVal pt As Point)
            Dim Cell As CellInfo = CellAt(pt)
            Dim From As CellInfo = Cells.FirstOrDefault(Function(C) C.Bounds.Contains(_pressPoint) AndAlso (C.End - C.Start) = If(Cell Is Nothing, TimeSpan.Zero, Cell.End - Cell.Start))
            If Cell IsNot Nothing AndAlso From IsNot Nothing Then
                Dim Shift As TimeSpan = Cell.Start - From.Start
                _dragEdited.Start = _dragSource.Start + Shift
                _dragEdited.End = _dragSource.End + Shift
                If Cell.Resource IsNot NoResource AndAlso (OptionsCustomization.AllowAppointmentDragBetweenResources <> UsedAppointmentType.None OrElse Cell.Resource.Id = _dragSource.ResourceId) Then
                    _dragEdited.ResourceId = Cell.Resource.Id
                End If
                RaiseEvent AppointmentDrag(Me, New AppointmentDragEventArgs() With {.SourceAppointment = _dragSource, .EditedAppointment = _dragEdited})
            End If
            Dim Screen As Point = PointToScreen(pt)
            OnDragOver(New DragEventArgs(Nothing, CInt(ModifierKeys), Screen.X, Screen.Y, DragDropEffects.Move, DragDropEffects.Move))
            Invalidate()
        End Sub

        ' Ends a drag: the appointments of the target resource the new interval overlaps go through
        ' AllowAppointmentConflicts (any left refuse the drop); otherwise AppointmentDrop is raised and the edited values
        ' are set on the appointment, which writes them to its row.
        Private Sub Drop()
            Dim Source As Appointment = _dragSource
            Dim Edited As Appointment = _dragEdited
            _dragSource = Nothing
            _dragEdited = Nothing
            If Source.Start = Edited.Start AndAlso Source.End = Edited.End AndAlso Source.ResourceId = Edited.ResourceId Then
                Invalidate()
                Return
            End If
            If Storage IsNot Nothing Then
                Dim Conflicts As New AppointmentConflictEventArgs()
                For Each A As Appointment In Storage.GetAppointments(Edited.Start, Edited.End)
                    If A IsNot Source AndAlso A.ResourceId = Edited.ResourceId Then Conflicts.Conflicts.Add(A)
                Next
                If Conflicts.Conflicts.Count > 0 Then
                    RaiseEvent AllowAppointmentConflicts(Me, Conflicts)
                    If Conflicts.Conflicts.Count > 0 Then
                        Invalidate()
                        Return
                    End If
                End If
            End If
            RaiseEvent AppointmentDrop(Me, New AppointmentDragEventArgs() With {.SourceAppointment = Source, .EditedAppointment = Edited})
            If Source.Start <> Edited.Start Then Source.Start = Edited.Start
            If Source.End <> Edited.End Then Source.End = Edited.End
            If Source.ResourceId <> Edited.ResourceId Then Source.ResourceId = Edited.ResourceId
            SelectedResource = Storage?.Resources.GetResourceById(Source.ResourceId)
            RaiseSelectionChanged()
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            If _dragEdited IsNot Nothing AndAlso e.Button = MouseButtons.Left Then Drop()
            _pressBar = Nothing
            _pressCell = Nothing
            If e.Button = MouseButtons.Right Then ShowMenu(e.Location)
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            If OptionsCustomization.AllowDisplayAppointmentForm = AllowDisplayAppointmentForm.Never Then Return
            Dim Pt As Point = PointToClient(MousePosition)
            Dim Bar As BarInfo = BarAt(Pt)
            If Bar IsNot Nothing Then
                OpenAppointment(Bar.Appointment)
            ElseIf CellAt(Pt) IsNot Nothing Then
                NewAppointment()
            End If
        End Sub

        ' The appointment form for an appointment, read-only where AllowAppointmentEdit forbids changes.
        Private Sub OpenAppointment(ByVal a As Appointment)
            If IsDisposed OrElse Storage Is Nothing Then Return
            Using F As New AppointmentForm(Storage, a, AllowEdit(), OptionsCustomization.AllowAppointmentDelete <> UsedAppointmentType.None)
                If F.ShowDialog(FindForm()) <> DialogResult.OK Then Return
                If F.Deleted Then
                    SelectedAppointments.Remove(a)
                    Storage.DeleteAppointment(a)
                Else
                    a.CopyFrom(F.Edited)
                End If
            End Using
            RaiseSelectionChanged()
        End Sub

        ' The appointment form for a new appointment over the selected interval and resource, when creating is allowed.
        Private Sub NewAppointment()
            If IsDisposed OrElse Storage Is Nothing OrElse OptionsCustomization.AllowAppointmentCreate = UsedAppointmentType.None Then Return
            Dim A As New Appointment()
            A.Start = SelectedInterval.Start
            A.End = SelectedInterval.End
            A.ResourceId = If(SelectedResource Is Nothing, -1, SelectedResource.Id)
            A.Subject = ""
            Using F As New AppointmentForm(Storage, A, True, False)
                If F.ShowDialog(FindForm()) <> DialogResult.OK Then Return
                Dim Added As Appointment = Storage.AddAppointment(F.Edited)
                If Added Is Nothing Then Return
                SelectedAppointments.Clear()
                SelectedAppointments.Add(Added)
            End Using
            RaiseSelectionChanged()
        End Sub

        ' The appointment menu (Id 20) over a bar, the cell menu (Id 0) elsewhere, after PopupMenuShowing.
        Private Sub ShowMenu(ByVal pt As Point)
            Dim Bar As BarInfo = BarAt(pt)
            If Bar Is Nothing AndAlso CellAt(pt) Is Nothing Then Return
            Dim E As New PopupMenuShowingEventArgs()
            If Bar IsNot Nothing Then
                E.Menu.Id = 20
                If OptionsCustomization.AllowDisplayAppointmentForm <> AllowDisplayAppointmentForm.Never Then
                    E.Menu.Items.Add(New SchedulerMenuItem("Open", Sub(s, a) OpenAppointment(Bar.Appointment), Nothing) With {.Id = CType(0, SchedulerMenuItemId)})
                End If
                If OptionsCustomization.AllowAppointmentDelete <> UsedAppointmentType.None AndAlso AllowEdit() Then
                    E.Menu.Items.Add(New SchedulerMenuItem("Delete", Sub(s, a) DeleteSelected(), Nothing) With {.Id = CType(3, SchedulerMenuItemId)})
                End If
            Else
                E.Menu.Id = 0
                If OptionsCustomization.AllowAppointmentCreate <> UsedAppointmentType.None AndAlso OptionsCustomization.AllowDisplayAppointmentForm <> AllowDisplayAppointmentForm.Never Then
                    E.Menu.Items.Add(New SchedulerMenuItem("New Appointment", Sub(s, a) NewAppointment(), Nothing) With {.Id = CType(1, SchedulerMenuItemId)})
                End If
                E.Menu.Items.Add(New SchedulerMenuItem("Go to Today", Sub(s, a) NavigateToday(), Nothing) With {.Id = CType(2, SchedulerMenuItemId)})
            End If
            RaiseEvent PopupMenuShowing(Me, E)
            Dim Menu As New ContextMenuStrip()
            For Each Item As SchedulerMenuItem In E.Menu.Items.OfType(Of SchedulerMenuItem)()
                If Item.BeginGroup AndAlso Menu.Items.Count > 0 Then Menu.Items.Add(New ToolStripSeparator())
                Dim Current As SchedulerMenuItem = Item
                Menu.Items.Add(New ToolStripMenuItem(Item.Caption, Item.Image, Sub(s, a) Current.PerformClick()))
            Next
            If Menu.Items.Count = 0 Then Return
            AddHandler Menu.Closed, Sub(s, a) BeginInvoke(New Action(AddressOf Menu.Dispose))
            Menu.Show(Me, pt)
        End Sub

        Private Sub DeleteSelected()
            If Storage Is Nothing Then Return
            For Each A As Appointment In SelectedAppointments.ToList()
                Storage.DeleteAppointment(A)
            Next
            SelectedAppointments.Clear()
            RaiseSelectionChanged()
        End Sub

        ' Forward (+1) or back (-1) by what the view shows: a month in the Month view, else the visible days.
        Friend Sub Navigate(ByVal direction As Integer)
            If ActiveViewType = SchedulerViewType.Month Then
                Start = Start.AddMonths(direction)
            Else
                Dim Span As TimeSpan = VisibleInterval().End - VisibleInterval().Start
                Start = Start.AddDays(direction * Math.Max(1, Span.TotalDays))
            End If
        End Sub

        Friend Sub NavigateToday()
            Start = Date.Today
        End Sub

        ' Wider (+1) or narrower (-1) day columns in the Timeline, taller or shorter hours in the Day view.
        Friend Sub Zoom(ByVal direction As Integer)
            _zoom = CSng(Math.Max(0.25, Math.Min(4.0, _zoom * If(direction > 0, 1.5, 1 / 1.5))))
            Invalidate()
        End Sub

    End Class

End Namespace
