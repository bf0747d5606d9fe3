' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Enum DropDownArrowStyle
        [Default]
        [Hide]
        [Show]
    End Enum

    Public Enum FormBorderEffect
        [Shadow]
    End Enum

    Public Enum HotTrackSelectMode
        [SelectItemOnClick]
    End Enum

    Public Enum ImageAlignToText
        [LeftCenter]
        [LeftTop]
        [RightBottom]
    End Enum

    Public Enum ImageLocation
        [Default]
        [MiddleCenter]
        [MiddleLeft]
        [TopCenter]
    End Enum

    Public Enum LabelAutoSizeMode
        [Default]
        [None]
        [Horizontal]
        [Vertical]
    End Enum

    Public Enum LabelLineOrientation
        [Horizontal]
    End Enum

    Public Enum NavigatorButtonsTextLocation
        [None]
    End Enum

    Public Enum SplitFixedPanel
        [Panel1]
        [Panel2]
        [None]
    End Enum

    Public Enum TileControlScrollMode
        [ScrollButtons]
    End Enum

    Public Enum TileItemContentAlignment
        [MiddleCenter]
        [TopLeft]
    End Enum

    Public Enum TileItemContentAnimationType
        [ScrollDown]
        [SegmentedFade]
    End Enum

    ''' <summary>
    ''' A zero value means Medium in this stub, since there is no Default or Large member; the
    ''' DevExpress enum has both.
    ''' </summary>
    Public Enum TileItemSize
        [Medium]
        [Small]
        [Wide]
    End Enum

End Namespace
