' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler

    Public Enum AllowDisplayAppointmentDependencyForm
        [Always]
    End Enum

    Public Enum AllowDisplayAppointmentForm
        [Always]
        [Never]
    End Enum

    Public Enum AppointmentConflictsMode
        [Custom]
    End Enum

    Public Enum AppointmentContinueArrowDisplayType
        [Auto]
    End Enum

    Public Enum AppointmentSnapToCellsMode
        [Never]
    End Enum

    Public Enum AppointmentTimeVisibility
        [Never]
    End Enum

    Public Enum DateSavingType
        [RoundToStartOfDay]
    End Enum

    Public Enum FieldValueType
        [Boolean]
        [Integer]
        [String]
    End Enum

    Public Enum NavigationButtonVisibility
        [Never]
    End Enum

    Public Enum RecurrentAppointmentAction
        [Occurrence]
    End Enum

    Public Enum ResourceNavigatorVisibility
        [Always]
        [Auto]
        [Never]
    End Enum

    Public Enum SchedulerGroupType
        [Resource]
    End Enum

    Public Enum SchedulerMenuItemId
        [Custom]
    End Enum

    Public Enum SchedulerViewType
        [Day]
        [Month]
        [Timeline]
        [Week]
    End Enum

    Public Enum ToolTipVisibility
        [Always]
    End Enum

    Public Enum UsedAppointmentType
        [None]
        [All]
    End Enum

    <Global.System.Flags()>
    Public Enum WeekDays
        [Sunday] = 1
        [Monday] = 2
        [Tuesday] = 4
        [Wednesday] = 8
        [Thursday] = 16
        [Friday] = 32
        [Saturday] = 64
    End Enum

End Namespace
