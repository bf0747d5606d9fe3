' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Columns), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid.Columns

    Public Enum AutoFilterCondition
        [Contains]
        [Equals]
    End Enum

    Public Enum FilterPopupMode
        [CheckedList]
        [Date]
        [DateAlt]
        [DateSmart]
        [List]
    End Enum

    Public Enum FixedStyle
        [None]
        [Left]
    End Enum

End Namespace
