' Stand-in for the DevExpress WinForms suite (DevExpress.XtraTreeList), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraTreeList

    Public Enum FilterPopupMode
        [CheckedList]
    End Enum

End Namespace
