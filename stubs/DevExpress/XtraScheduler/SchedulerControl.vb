' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use. The control draws its storage's
' appointments by resource in the Timeline, Month, Week and Day views (SchedulerControlDrawing.vb); the mouse selects,
' drags and opens them (SchedulerControlMouse.vb).

Namespace DevExpress.XtraScheduler

    Partial Public Class SchedulerControl
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
            ActiveView = New Global.DevExpress.XtraScheduler.SchedulerControlActiveView(Me)
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Global.System.Drawing.Color.White
            ResourceScroll.Dock = Global.System.Windows.Forms.DockStyle.Right
            ResourceScroll.Visible = False
            Controls.Add(ResourceScroll)
            AddHandler ResourceScroll.ValueChanged, AddressOf ResourceScrollChanged
            AddHandler Views.Changed, AddressOf ViewChanged
        End Sub
        ''' <summary>
        ''' Empty here, as is EndInit, so nothing is held back between the two calls, whereas
        ''' DevExpress's control defers its setup until EndInit.
        ''' </summary>
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property ActiveView As Global.DevExpress.XtraScheduler.SchedulerControlActiveView
        Private _activeViewType As Global.DevExpress.XtraScheduler.SchedulerViewType
        Public Property ActiveViewType As Global.DevExpress.XtraScheduler.SchedulerViewType
            Get
                Return _activeViewType
            End Get
            Set(ByVal value As Global.DevExpress.XtraScheduler.SchedulerViewType)
                _activeViewType = value
                ActiveView.SetFirstVisibleResourceIndex(0)
                Invalidate()
            End Set
        End Property
        Public ReadOnly Property Appearance As New Global.DevExpress.XtraScheduler.SchedulerControlAppearance()
        Private _updateCount As Integer
        ' Holds the painting back until the matching EndUpdate.
        Public Sub BeginUpdate()
            _updateCount += 1
        End Sub
        Public Sub EndUpdate()
            If _updateCount > 0 Then _updateCount -= 1
            If _updateCount = 0 Then Invalidate()
        End Sub
        ' Shows the given date first.
        Public Sub GoToDate(ByVal [date] As Date)
            Start = [date]
        End Sub
        Public Property GroupType As Global.DevExpress.XtraScheduler.SchedulerGroupType
        Public ReadOnly Property LimitInterval As New Global.DevExpress.XtraScheduler.SchedulerControlLimitInterval()
        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property MenuManager As Object
        Public ReadOnly Property OptionsBehavior As New Global.DevExpress.XtraScheduler.SchedulerControlOptionsBehavior()
        Public ReadOnly Property OptionsCustomization As New Global.DevExpress.XtraScheduler.SchedulerControlOptionsCustomization()
        Public ReadOnly Property OptionsPrint As New Global.DevExpress.XtraScheduler.SchedulerControlOptionsPrint()
        Public ReadOnly Property OptionsRangeControl As New Global.DevExpress.XtraScheduler.SchedulerControlOptionsRangeControl()
        Public ReadOnly Property OptionsView As New Global.DevExpress.XtraScheduler.SchedulerControlOptionsView()
        Public ReadOnly Property PrintStyles As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public ReadOnly Property ResourceColorSchemas As New Global.DevExpress.XtraScheduler.SchedulerControlResourceColorSchemasCollection()
        Public ReadOnly Property ResourceNavigator As New Global.DevExpress.XtraScheduler.SchedulerControlResourceNavigator()
        Public Property SelectedAppointments As Global.DevExpress.XtraScheduler.AppointmentBaseCollection = New Global.DevExpress.XtraScheduler.AppointmentBaseCollection()
        Public ReadOnly Property SelectedInterval As New Global.DevExpress.XtraScheduler.SchedulerControlSelectedInterval()
        Public Property SelectedResource As Global.DevExpress.XtraScheduler.Resource
        Private _start As Date
        ' The first date shown.
        Public Property Start As Date
            Get
                Return _start
            End Get
            Set(ByVal value As Date)
                _start = value
                Invalidate()
                RaiseEvent VisibleIntervalChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Private _storage As Global.DevExpress.XtraScheduler.SchedulerStorage
        Public Property Storage As Global.DevExpress.XtraScheduler.SchedulerStorage
            Get
                Return _storage
            End Get
            Set(ByVal value As Global.DevExpress.XtraScheduler.SchedulerStorage)
                If _storage IsNot Nothing Then RemoveHandler _storage.Changed, AddressOf ViewChanged
                _storage = value
                If _storage IsNot Nothing Then AddHandler _storage.Changed, AddressOf ViewChanged
                Invalidate()
            End Set
        End Property
        Public Property ToolTipController As Global.DevExpress.Utils.ToolTipController
        Public ReadOnly Property Views As New Global.DevExpress.XtraScheduler.SchedulerControlViews()
        Public Event AllowAppointmentConflicts As Global.DevExpress.XtraScheduler.AppointmentConflictEventHandler
        Public Event AllowAppointmentEdit As Global.DevExpress.XtraScheduler.AppointmentOperationEventHandler
        Public Event AppointmentDrag As Global.DevExpress.XtraScheduler.AppointmentDragEventHandler
        Public Event AppointmentDrop As Global.DevExpress.XtraScheduler.AppointmentDragEventHandler
        Public Event AppointmentViewInfoCustomizing As Global.DevExpress.XtraScheduler.AppointmentViewInfoCustomizingEventHandler
        Public Event CustomDrawGroupSeparator As Global.DevExpress.XtraScheduler.CustomDrawObjectEventHandler
        Public Event CustomDrawTimeCell As Global.DevExpress.XtraScheduler.CustomDrawObjectEventHandler
        Public Event InitAppointmentDisplayText As Global.DevExpress.XtraScheduler.AppointmentDisplayTextEventHandler
        Public Event InitAppointmentImages As Global.DevExpress.XtraScheduler.AppointmentImagesEventHandler
        Public Event PopupMenuShowing As Global.DevExpress.XtraScheduler.PopupMenuShowingEventHandler
        Public Event SelectionChanged As Global.System.EventHandler
        ' Raised when Start changes (the date navigator follows it).
        Friend Event VisibleIntervalChanged As Global.System.EventHandler
    End Class

    Public Class SchedulerControlActiveView
        Private ReadOnly Owner As Global.DevExpress.XtraScheduler.SchedulerControl
        Private _firstVisibleResourceIndex As Integer
        Friend Sub New(ByVal owner As Global.DevExpress.XtraScheduler.SchedulerControl)
            Me.Owner = owner
            ViewInfo = New Global.DevExpress.XtraScheduler.SchedulerControlActiveViewViewInfo(owner)
        End Sub
        ' The index of the first resource shown; setting it scrolls the resources.
        Public Property FirstVisibleResourceIndex As Integer
            Get
                Return _firstVisibleResourceIndex
            End Get
            Set(ByVal value As Integer)
                If value = _firstVisibleResourceIndex Then Return
                _firstVisibleResourceIndex = value
                Owner.Invalidate()
            End Set
        End Property
        Friend Sub SetFirstVisibleResourceIndex(ByVal value As Integer)
            _firstVisibleResourceIndex = value
        End Sub
        ' The dates the view shows.
        Public Function GetVisibleIntervals() As Global.DevExpress.XtraScheduler.TimeInterval
            ' Returns a single TimeInterval, whereas DevExpress's GetVisibleIntervals returns a
            ' TimeIntervalCollection.
            Return Owner.VisibleInterval()
        End Function
        Public Property NavigationButtonVisibility As Global.DevExpress.XtraScheduler.NavigationButtonVisibility
        ' The resources per page of the active view.
        Public Property ResourcesPerPage As Integer
            Get
                Select Case Owner.ActiveViewType
                    Case Global.DevExpress.XtraScheduler.SchedulerViewType.Timeline : Return Owner.Views.TimelineView.ResourcesPerPage
                    Case Global.DevExpress.XtraScheduler.SchedulerViewType.Month : Return Owner.Views.MonthView.ResourcesPerPage
                    Case Global.DevExpress.XtraScheduler.SchedulerViewType.Week : Return Owner.Views.WeekView.ResourcesPerPage
                    Case Else : Return Owner.Views.DayView.ResourcesPerPage
                End Select
            End Get
            Set(ByVal value As Integer)
                Select Case Owner.ActiveViewType
                    Case Global.DevExpress.XtraScheduler.SchedulerViewType.Timeline : Owner.Views.TimelineView.ResourcesPerPage = value
                    Case Global.DevExpress.XtraScheduler.SchedulerViewType.Month : Owner.Views.MonthView.ResourcesPerPage = value
                    Case Global.DevExpress.XtraScheduler.SchedulerViewType.Week : Owner.Views.WeekView.ResourcesPerPage = value
                    Case Else : Owner.Views.DayView.ResourcesPerPage = value
                End Select
            End Set
        End Property
        Public ReadOnly Property ViewInfo As Global.DevExpress.XtraScheduler.SchedulerControlActiveViewViewInfo
    End Class

    Public Class SchedulerControlAppearance
        Public ReadOnly Property HeaderCaption As New Global.DevExpress.Utils.AppearanceObject()
    End Class

    Public Class SchedulerControlLimitInterval
        Public Property Duration As Global.System.TimeSpan
        Public Property Start As Date
    End Class

    Public Class SchedulerControlOptionsBehavior
        Public Property ClientTimeZoneId As String = ""
        Public Property RecurrentAppointmentDeleteAction As Global.DevExpress.XtraScheduler.RecurrentAppointmentAction
        Public Property SelectOnRightClick As Boolean
        Public Property ShowRemindersForm As Boolean
    End Class

    Public Class SchedulerControlOptionsCustomization
        ''' <summary>
        ''' Only Custom exists in this stub's enum, so it is also the default here; DevExpress
        ''' defaults AllowAppointmentConflicts to Allowed.
        ''' </summary>
        Public Property AllowAppointmentConflicts As Global.DevExpress.XtraScheduler.AppointmentConflictsMode
        Public Property AllowAppointmentCopy As Global.DevExpress.XtraScheduler.UsedAppointmentType = Global.DevExpress.XtraScheduler.UsedAppointmentType.All
        Public Property AllowAppointmentCreate As Global.DevExpress.XtraScheduler.UsedAppointmentType = Global.DevExpress.XtraScheduler.UsedAppointmentType.All
        Public Property AllowAppointmentDelete As Global.DevExpress.XtraScheduler.UsedAppointmentType = Global.DevExpress.XtraScheduler.UsedAppointmentType.All
        Public Property AllowAppointmentDrag As Global.DevExpress.XtraScheduler.UsedAppointmentType = Global.DevExpress.XtraScheduler.UsedAppointmentType.All
        Public Property AllowAppointmentDragBetweenResources As Global.DevExpress.XtraScheduler.UsedAppointmentType = Global.DevExpress.XtraScheduler.UsedAppointmentType.All
        Public Property AllowAppointmentEdit As Global.DevExpress.XtraScheduler.UsedAppointmentType = Global.DevExpress.XtraScheduler.UsedAppointmentType.All
        Public Property AllowAppointmentMultiSelect As Boolean = True
        Public Property AllowAppointmentResize As Global.DevExpress.XtraScheduler.UsedAppointmentType = Global.DevExpress.XtraScheduler.UsedAppointmentType.All
        Public Property AllowDisplayAppointmentDependencyForm As Global.DevExpress.XtraScheduler.AllowDisplayAppointmentDependencyForm
        ''' <summary>
        ''' Always comes first in this stub's enum, so it is the default here; DevExpress defaults
        ''' this option to Auto.
        ''' </summary>
        Public Property AllowDisplayAppointmentForm As Global.DevExpress.XtraScheduler.AllowDisplayAppointmentForm
        Public Property AllowInplaceEditor As Global.DevExpress.XtraScheduler.UsedAppointmentType = Global.DevExpress.XtraScheduler.UsedAppointmentType.All
    End Class

    Public Class SchedulerControlOptionsPrint
        Public Property PrintStyle As Global.DevExpress.XtraScheduler.Printing.SchedulerPrintStyleKind
    End Class

    Public Class SchedulerControlOptionsRangeControl
        Public Property AllowChangeActiveView As Boolean = True
    End Class

    Public Class SchedulerControlOptionsView
        ''' <summary>
        ''' Takes any arguments, does nothing and returns Nothing; in DevExpress, EndUpdate on an
        ''' options object ends a batch begun by BeginUpdate and applies the pending changes.
        ''' </summary>
        Public Function EndUpdate(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public ReadOnly Property NavigationButtons As New Global.DevExpress.XtraScheduler.SchedulerControlOptionsViewNavigationButtons()
        Public ReadOnly Property ResourceHeaders As New Global.DevExpress.XtraScheduler.SchedulerControlOptionsViewResourceHeaders()
        Public Property ToolTipVisibility As Global.DevExpress.XtraScheduler.ToolTipVisibility
    End Class

    Public Class SchedulerControlResourceColorSchemasCollection
        Inherits Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraScheduler.SchedulerColorSchema)
        ''' <summary>
        ''' Takes any arguments, adds nothing and returns Nothing; DevExpress's LoadDefaults fills
        ''' the collection with its default color schemas.
        ''' </summary>
        Public Function LoadDefaults(ParamArray args As Object()) As Object
            Return Nothing
        End Function
    End Class

    Public Class SchedulerControlResourceNavigator
        Public ReadOnly Property Buttons As New Global.DevExpress.XtraScheduler.SchedulerControlResourceNavigatorButtons()
        ''' <summary>
        ''' Always comes first in this stub's enum, so it is the default here; DevExpress defaults
        ''' the resource navigator's visibility to Auto.
        ''' </summary>
        Public Property Visibility As Global.DevExpress.XtraScheduler.ResourceNavigatorVisibility
    End Class

    Public Class SchedulerControlSelectedInterval
        Public Property Duration As Global.System.TimeSpan
            Get
                Return [End] - Start
            End Get
            Set(ByVal value As Global.System.TimeSpan)
                [End] = Start + value
            End Set
        End Property
        Public Property [End] As Date
        Public Property Start As Date
    End Class

    Public Class SchedulerControlViews
        Public Sub New()
            AddHandler DayView.Changed, AddressOf ViewChanged
            AddHandler MonthView.Changed, AddressOf ViewChanged
            AddHandler TimelineView.Changed, AddressOf ViewChanged
            AddHandler WeekView.Changed, AddressOf ViewChanged
        End Sub
        ' Raised when a view's resources per page changes.
        Friend Event Changed As Global.System.EventHandler
        Private Sub ViewChanged(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            RaiseEvent Changed(sender, e)
        End Sub
        Public ReadOnly Property DayView As New Global.DevExpress.XtraScheduler.SchedulerControlViewsDayView()
        Public ReadOnly Property GanttView As New Global.DevExpress.XtraScheduler.SchedulerControlViewsGanttView()
        Public ReadOnly Property MonthView As New Global.DevExpress.XtraScheduler.SchedulerControlViewsMonthView()
        Public ReadOnly Property TimelineView As New Global.DevExpress.XtraScheduler.SchedulerControlViewsTimelineView()
        Public ReadOnly Property WeekView As New Global.DevExpress.XtraScheduler.SchedulerControlViewsWeekView()
        Public ReadOnly Property WorkWeekView As New Global.DevExpress.XtraScheduler.SchedulerControlViewsWorkWeekView()
    End Class

    Public Class SchedulerControlActiveViewViewInfo
        Private ReadOnly Owner As Global.DevExpress.XtraScheduler.SchedulerControl
        Friend Sub New(ByVal owner As Global.DevExpress.XtraScheduler.SchedulerControl)
            Me.Owner = owner
        End Sub
        ' What lies under a point of the control (client coordinates): the resource of the bar or cell there.
        Public Function CalcHitInfo(ByVal pt As Global.System.Drawing.Point, ByVal layoutOnly As Boolean) As Global.DevExpress.XtraScheduler.Drawing.SchedulerHitInfo
            ' The layoutOnly argument is ignored and only the resource is filled in; DevExpress's
            ' hit info also reports which kind of element was hit (HitTest).
            Dim Hit As New Global.DevExpress.XtraScheduler.Drawing.SchedulerHitInfo()
            Hit.ViewInfo.Resource = Owner.ResourceAt(pt)
            Return Hit
        End Function
    End Class

    Public Class SchedulerControlOptionsViewNavigationButtons
        Public Property NextCaption As String = ""
        Public Property PrevCaption As String = ""
        ''' <summary>
        ''' Never is the only member of this stub's enum, so it is the default here; DevExpress
        ''' defaults navigation button visibility to Auto.
        ''' </summary>
        Public Property Visibility As Global.DevExpress.XtraScheduler.NavigationButtonVisibility
    End Class

    Public Class SchedulerControlOptionsViewResourceHeaders
        Public Property RotateCaption As Boolean
    End Class

    Public Class SchedulerControlResourceNavigatorButtons
        Public ReadOnly Property Append As New Global.DevExpress.XtraScheduler.SchedulerControlResourceNavigatorButton()
        Public ReadOnly Property Remove As New Global.DevExpress.XtraScheduler.SchedulerControlResourceNavigatorButton()
    End Class

    Public Class SchedulerControlViewsDayView
        Public ReadOnly Property AppointmentDisplayOptions As New Global.DevExpress.XtraScheduler.SchedulerControlViewsDayViewAppointmentDisplayOptions()
        ''' <summary>
        ''' Starts at 0 in this stub; DevExpress's day view shows one day by default.
        ''' </summary>
        Public Property DayCount As Integer
        Public Property Enabled As Boolean = True
        Private _resourcesPerPage As Integer
        Friend Event Changed As Global.System.EventHandler
        Public Property ResourcesPerPage As Integer
            Get
                Return _resourcesPerPage
            End Get
            Set(ByVal value As Integer)
                _resourcesPerPage = value
                RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
            End Set
        End Property
        Public ReadOnly Property TimeRulers As New Global.DevExpress.Utils.DXCollection(Of Object)
        ''' <summary>
        ''' Starts at zero in this stub; DevExpress's day view defaults to a 30-minute time scale.
        ''' </summary>
        Public Property TimeScale As Global.System.TimeSpan
        Public ReadOnly Property TimeSlots As New Global.DevExpress.Utils.DXCollection(Of Object)
    End Class

    Public Class SchedulerControlViewsGanttView
        Public Property Enabled As Boolean = True
    End Class

    Public Class SchedulerControlViewsMonthView
        Public Property CompressWeekend As Boolean
        Public Property Enabled As Boolean = True
        Private _resourcesPerPage As Integer
        Friend Event Changed As Global.System.EventHandler
        Public Property ResourcesPerPage As Integer
            Get
                Return _resourcesPerPage
            End Get
            Set(ByVal value As Integer)
                _resourcesPerPage = value
                RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class SchedulerControlViewsTimelineView
        Public ReadOnly Property Appearance As New Global.DevExpress.XtraScheduler.SchedulerControlViewsTimelineViewAppearance()
        Public ReadOnly Property AppointmentDisplayOptions As New Global.DevExpress.XtraScheduler.SchedulerControlViewsTimelineViewAppointmentDisplayOptions()
        Public ReadOnly Property CellsAutoHeightOptions As New Global.DevExpress.XtraScheduler.SchedulerControlViewsTimelineViewCellsAutoHeightOptions()
        Public Property GroupSeparatorWidth As Integer
        Public Property NavigationButtonVisibility As Global.DevExpress.XtraScheduler.NavigationButtonVisibility
        Private _resourcesPerPage As Integer
        Friend Event Changed As Global.System.EventHandler
        Public Property ResourcesPerPage As Integer
            Get
                Return _resourcesPerPage
            End Get
            Set(ByVal value As Integer)
                _resourcesPerPage = value
                RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
            End Set
        End Property
        Public ReadOnly Property Scales As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraScheduler.TimeScale)
        Public ReadOnly Property SelectionBar As New Global.DevExpress.XtraScheduler.SchedulerControlViewsTimelineViewSelectionBar()
        Public Property ShowMoreButtons As Boolean
        Public Property ShowResourceHeaders As Boolean = True
        Public Property TimelineScrollBarVisible As Boolean
        Public ReadOnly Property WorkTime As New Global.DevExpress.XtraScheduler.SchedulerControlViewsTimelineViewWorkTime()
    End Class

    Public Class SchedulerControlViewsWeekView
        Public Property Enabled As Boolean = True
        Private _resourcesPerPage As Integer
        Friend Event Changed As Global.System.EventHandler
        Public Property ResourcesPerPage As Integer
            Get
                Return _resourcesPerPage
            End Get
            Set(ByVal value As Integer)
                _resourcesPerPage = value
                RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class SchedulerControlViewsWorkWeekView
        Public Property Enabled As Boolean = True
        Public ReadOnly Property TimeRulers As New Global.DevExpress.Utils.DXCollection(Of Object)
    End Class

    Public Class SchedulerControlResourceNavigatorButton
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
    End Class

    Public Class SchedulerControlViewsDayViewAppointmentDisplayOptions
        Public Property SnapToCellsMode As Global.DevExpress.XtraScheduler.AppointmentSnapToCellsMode
    End Class

    Public Class SchedulerControlViewsTimelineViewAppearance
        Public ReadOnly Property HeaderCaption As New Global.DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property ResourceHeaderCaption As New Global.DevExpress.Utils.AppearanceObject()
    End Class

    Public Class SchedulerControlViewsTimelineViewAppointmentDisplayOptions
        Public Property AppointmentHeight As Integer
        Public Property ContinueArrowDisplayType As Global.DevExpress.XtraScheduler.AppointmentContinueArrowDisplayType
        Public Property EndTimeVisibility As Global.DevExpress.XtraScheduler.AppointmentTimeVisibility
        Public Property ShowRecurrence As Boolean
        Public Property ShowReminder As Boolean
        Public Property SnapToCellsMode As Global.DevExpress.XtraScheduler.AppointmentSnapToCellsMode
        Public Property StartTimeVisibility As Global.DevExpress.XtraScheduler.AppointmentTimeVisibility
    End Class

    Public Class SchedulerControlViewsTimelineViewCellsAutoHeightOptions
        Public Property Enabled As Boolean = True
        Public Property MinHeight As Integer
    End Class

    Public Class SchedulerControlViewsTimelineViewSelectionBar
        Public Property Height As Integer
        Public Property Visible As Boolean = True
    End Class

    Public Class SchedulerControlViewsTimelineViewWorkTime
        Public Property [End] As Global.System.TimeSpan
        Public Property Start As Global.System.TimeSpan
    End Class

End Namespace
