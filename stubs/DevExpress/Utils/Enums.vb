' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [Default]
        [False]
        [True]
    End Enum

    Public Enum EditorShowMode
        [Click]
        [MouseDownFocused]
    End Enum

    Public Enum FormatType
        [None]
        [DateTime]
        [Numeric]
    End Enum

    Public Enum HorzAlignment
        [Default]
        [Center]
        [Far]
        [Near]
    End Enum

    Public Enum Locations
        [Left]
        [Top]
    End Enum

    Public Enum ToolTipIconType
        [Exclamation]
        [Information]
    End Enum

    Public Enum ToolTipType
        [SuperTip]
    End Enum

    Public Enum VertAlignment
        [Center]
        [Top]
    End Enum

    Public Enum WordWrap
        [NoWrap]
        [Wrap]
    End Enum

End Namespace
