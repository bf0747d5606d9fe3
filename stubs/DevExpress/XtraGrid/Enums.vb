' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid

    Public Enum ColumnFilterMode
        [DisplayText]
    End Enum

    Public Enum ColumnGroupInterval
        [Date]
        [DateMonth]
        [DateRange]
        [DateYear]
        [DisplayText]
        [Value]
    End Enum

    Public Enum ColumnSortMode
        [DisplayText]
        [Value]
    End Enum

    Public Enum FormatConditionEnum
        [Between]
        [Equal]
        [Expression]
        [Less]
    End Enum

End Namespace
