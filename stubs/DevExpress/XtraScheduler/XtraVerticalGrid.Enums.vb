' Stand-in for the DevExpress WinForms suite (DevExpress.XtraVerticalGrid), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraVerticalGrid

    Public Enum RowDragEffect
        [InsertBefore]
    End Enum

End Namespace
