' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Mask), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Mask

    Public Enum AutoCompleteType
        [None]
    End Enum

    Public Enum MaskType
        [None]
        [DateTime]
        [Numeric]
        [RegEx]
        [Simple]
    End Enum

End Namespace
