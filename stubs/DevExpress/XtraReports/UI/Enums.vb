' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraReports.UI

    Public Enum ColumnDirection
        [AcrossThenDown]
    End Enum

    Public Enum FieldType
        [Decimal]
        [String]
    End Enum

    Public Enum MultiColumnMode
        [UseColumnCount]
    End Enum

    Public Enum PageBreak
        [None]
        [BeforeBand]
    End Enum

    Public Enum ReportUnit
        [HundredthsOfAnInch]
        [TenthsOfAMillimeter]
    End Enum

    Public Enum SummaryRunning
        [None]
        [Group]
        [Report]
    End Enum

    Public Enum SummaryFunc
        [Sum]
        [Count]
    End Enum

    Public Enum VerticalAnchorStyles
        [Top]
    End Enum

    Public Enum XRColumnSortOrder
        [Ascending]
        [Descending]
    End Enum

End Namespace
