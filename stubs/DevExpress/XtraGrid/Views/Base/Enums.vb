' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.Base), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum GridAnimationType
        [AnimateAllContent]
    End Enum

    Public Enum ScrollVisibility
        [Auto]
    End Enum

    Public Enum ShowButtonModeEnum
        [ShowForFocusedRow]
    End Enum

    Public Enum ShowFilterPanelMode
        [Never]
    End Enum

End Namespace
