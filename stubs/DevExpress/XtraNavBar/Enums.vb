' Stand-in for the DevExpress WinForms suite (DevExpress.XtraNavBar), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraNavBar

    Public Enum NavBarDragDrop
        [None]
    End Enum

    Public Enum NavBarGroupStyle
        [ControlContainer]
        [LargeIconsList]
        [LargeIconsText]
        [SmallIconsText]
    End Enum

    Public Enum SkinExplorerBarViewScrollStyle
        [ScrollBar]
    End Enum

End Namespace
