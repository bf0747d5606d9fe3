' Stand-in for the DevExpress WinForms suite (DevExpress.XtraWizard), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraWizard

    Public Enum Direction
        [Backward]
        [Forward]
    End Enum

    Public Enum WizardStyle
        [WizardAero]
    End Enum

End Namespace
