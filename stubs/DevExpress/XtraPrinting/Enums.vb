' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPrinting), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraPrinting

    <Global.System.Flags()>
    Public Enum BorderSide
        [None] = 0
        [Bottom] = 1
        [Top] = 2
    End Enum

    Public Enum BrickAlignment
        [Center]
    End Enum

    Public Enum BrickModifier
        [Detail]
    End Enum

    Public Enum ColumnLayout
        [AcrossThenDown]
    End Enum

    Public Enum ExportTarget
        [Xlsx]
    End Enum

    Public Enum ImageSizeMode
        [ZoomImage]
    End Enum

    Public Enum PageInfo
        [NumberOfTotal]
        [DateTime]
    End Enum

    Public Enum TextAlignment
        [TopLeft]
        [TopCenter]
        [TopRight]
        [MiddleLeft]
        [MiddleCenter]
    End Enum

    Public Enum TextExportMode
        [Text]
        [Value]
    End Enum

End Namespace
