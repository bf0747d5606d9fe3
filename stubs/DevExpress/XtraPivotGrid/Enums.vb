' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPivotGrid), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        [RowArea]
        [ColumnArea]
        [FilterArea]
        [DataArea]
    End Enum

    <Global.System.Flags()>
    Public Enum PivotGridAllowedAreas
        [ColumnArea] = 1
        [DataArea] = 2
        [FilterArea] = 4
        [RowArea] = 8
    End Enum

    Public Enum PivotGroupInterval
        [Default]
        [DateMonth]
        [DateYear]
    End Enum

End Namespace
