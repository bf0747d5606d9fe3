' Stand-in for the DevExpress WinForms suite (DevExpress.Data), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        [None]
        [Ascending]
        [Descending]
    End Enum

    Public Enum SummaryItemType
        [Count]
        [Sum]
    End Enum

    Public Enum UnboundColumnType
        [Decimal]
        [Integer]
        [Object]
    End Enum

End Namespace
