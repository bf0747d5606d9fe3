' Stand-in for the DevExpress WinForms suite (DevExpress.XtraTab), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraTab

    Public Enum TabOrientation
        [Horizontal]
    End Enum

End Namespace
