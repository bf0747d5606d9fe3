' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars

    Public Enum BarButtonStyle
        [Default]
        [Check]
        [DropDown]
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        [Left]
        [Right]
    End Enum

    Public Enum BarItemPaintStyle
        [CaptionGlyph]
    End Enum

    Public Enum BarItemVisibility
        [Always]
        [Never]
        [OnlyInCustomizing]
    End Enum

    Public Enum BarLinkUserDefines
        [PaintStyle]
    End Enum

    Public Enum CheckBoxVisibility
        [BeforeText]
    End Enum

End Namespace
