' Stand-in for the DevExpress WinForms suite (DevExpress.XtraLayout.Utils), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraLayout.Utils

    Public Enum LayoutVisibility
        [Always]
        [Never]
    End Enum

End Namespace
