' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.DXErrorProvider), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.DXErrorProvider

    Public Enum CompareControlOperator
        [Equals]
        [NotEquals]
        [Greater]
        [GreaterOrEqual]
        [Less]
        [LessOrEqual]
    End Enum

    Public Enum ConditionOperator
        [IsNotBlank]
    End Enum

    Public Enum ErrorType
        [Critical]
    End Enum

End Namespace
