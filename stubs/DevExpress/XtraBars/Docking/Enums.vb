' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Docking

    Public Enum DockVisibility
        [AutoHide]
        [Hidden]
        [Visible]
    End Enum

    Public Enum DockingStyle
        [Left]
        [Right]
    End Enum

End Namespace
