' Stand-in for the DevExpress WinForms suite (DevExpress.LookAndFeel), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        [Flat]
        [Office2003]
        [UltraFlat]
    End Enum

End Namespace
