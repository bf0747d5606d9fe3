' Stand-in for the DevExpress WinForms suite (DevExpress.XtraRichEdit), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraRichEdit

    Public Enum DocumentCapability
        [Default]
        [Disabled]
    End Enum

    Public Enum DocumentFormat
        [Html]
    End Enum

End Namespace
