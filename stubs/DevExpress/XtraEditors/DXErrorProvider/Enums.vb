' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.DXErrorProvider), built on System.Windows.Forms.
' The comparisons validation rules make. The designer code sets one of them by number: CompareControlOperator 6
' on a "to" date checked against its "from" date (GreaterOrEqual).

Namespace DevExpress.XtraEditors.DXErrorProvider

    Public Enum CompareControlOperator
        [None] = 0
        [Equals] = 1
        [NotEquals] = 2
        [Less] = 3
        [Greater] = 4
        [LessOrEqual] = 5
        [GreaterOrEqual] = 6
    End Enum

    Public Enum ConditionOperator
        [None] = 0
        [Equals] = 1
        [NotEquals] = 2
        [Less] = 3
        [Greater] = 4
        [GreaterOrEqual] = 5
        [LessOrEqual] = 6
        [IsBlank] = 7
        [IsNotBlank] = 8
    End Enum

    Public Enum ErrorType
        [Default]
        [Critical]
        [Warning]
        [Information]
    End Enum

End Namespace
