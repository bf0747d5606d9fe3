' Stand-in for the DevExpress WinForms suite (DevExpress.XtraTreeList.Columns), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraTreeList.Columns

    Public Enum AutoFilterCondition
        [Contains]
        [Equals]
    End Enum

    Public Enum FixedStyle
        [Left]
    End Enum

End Namespace
