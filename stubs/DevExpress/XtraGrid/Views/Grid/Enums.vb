' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.Grid), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        [CellFocus]
        [RowFocus]
    End Enum

    Public Enum GridMenuType
        [Row]
    End Enum

    Public Enum GridMultiSelectMode
        [CheckBoxRowSelect]
    End Enum

    Public Enum GroupFooterShowMode
        [Hidden]
        [VisibleAlways]
        [VisibleIfExpanded]
    End Enum

    Public Enum NewItemRowPosition
        [None]
        [Bottom]
        [Top]
    End Enum

    Public Enum ScrollStyleFlags
        [LiveVertScroll]
    End Enum

End Namespace
