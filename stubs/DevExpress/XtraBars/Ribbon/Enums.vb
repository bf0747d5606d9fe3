' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Ribbon), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Ribbon

    Public Enum ReduceOperationBehavior
        [UntilAvailable]
    End Enum

    Public Enum ReduceOperationType
        [Gallery]
    End Enum

    Public Enum RibbonItemStyles
        [Large]
        [SmallWithText]
        [SmallWithoutText]
    End Enum

    Public Enum RibbonQuickAccessToolbarLocation
        [Default]
        [Above]
        [Below]
        [Hidden]
    End Enum

End Namespace
