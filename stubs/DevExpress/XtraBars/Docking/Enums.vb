' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Docking

    Public Enum DockVisibility
        [Visible]
        [Hidden]
        [AutoHide]
    End Enum

    Public Enum DockingStyle
        [Float]
        [Top]
        [Bottom]
        [Left]
        [Right]
        [Fill]
    End Enum

End Namespace
