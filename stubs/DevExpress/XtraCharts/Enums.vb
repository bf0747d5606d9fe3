' Stand-in for the DevExpress WinForms suite (DevExpress.XtraCharts), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraCharts

    Public Enum DateTimeFormat
        [MonthAndDay]
    End Enum

    Public Enum DateTimeScaleMode
        [AutomaticAverage]
    End Enum

    Public Enum FillMode
        [Gradient]
    End Enum

    Public Enum ScaleType
        [DateTime]
    End Enum

End Namespace
