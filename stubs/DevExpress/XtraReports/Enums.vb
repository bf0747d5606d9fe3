' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraReports

    Public Enum ScriptLanguage
        [VisualBasic]
    End Enum

End Namespace
