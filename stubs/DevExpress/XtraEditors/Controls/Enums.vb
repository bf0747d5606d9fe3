' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Controls), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Controls

    Public Enum BestFitMode
        [BestFit]
    End Enum

    Public Enum BorderStyles
        [Default]
        [NoBorder]
        [Simple]
        [UltraFlat]
    End Enum

    Public Enum ButtonPredefines
        [Clear]
        [Combo]
        [Delete]
        [Ellipsis]
        [Glyph]
    End Enum

    Public Enum CheckStyles
        [Radio]
        [Style14]
        [Style15]
        [UserDefined]
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default]
    End Enum

    Public Enum ExceptionMode
        [NoAction]
        [DisplayError]
    End Enum

    Public Enum FilterButtonShowMode
        [Button]
    End Enum

    Public Enum PictureSizeMode
        [Clip]
        [Stretch]
        [Zoom]
    End Enum

    Public Enum PopupBorderStyles
        [Default]
        [NoBorder]
        [Simple]
    End Enum

    Public Enum StyleIndeterminate
        [Unchecked]
    End Enum

    Public Enum TextEditStyles
        [DisableTextEditor]
        [HideTextEditor]
        [Standard]
    End Enum

End Namespace
