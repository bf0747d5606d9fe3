' Stand-in for the DevExpress WinForms suite (DevExpress.XtraCharts), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraCharts

    ''' <summary>
    ''' Axis settings are mostly only stored: the chart's drawing here reads just the Y range
    ''' bounds, Auto, and the two axis titles.
    ''' </summary>
    Public Class XYDiagram
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property AxisX As New Global.DevExpress.XtraCharts.XYDiagramAxisX()
        Public ReadOnly Property AxisY As New Global.DevExpress.XtraCharts.XYDiagramAxisY()
    End Class

    Public Class XYDiagramAxisX
        Public ReadOnly Property AutoScaleBreaks As New Global.DevExpress.XtraCharts.XYDiagramAxisXAutoScaleBreaks()
        Public ReadOnly Property DateTimeOptions As New Global.DevExpress.XtraCharts.XYDiagramAxisXDateTimeOptions()
        Public Property DateTimeScaleMode As Global.DevExpress.XtraCharts.DateTimeScaleMode
        Public ReadOnly Property Label As New Global.DevExpress.XtraCharts.XYDiagramAxisXLabel()
        Public ReadOnly Property Range As New Global.DevExpress.XtraCharts.XYDiagramAxisXRange()
        Public ReadOnly Property Title As New Global.DevExpress.XtraCharts.XYDiagramAxisXTitle()
        Public Property VisibleInPanesSerializable As String = ""
    End Class

    Public Class XYDiagramAxisY
        Public ReadOnly Property AutoScaleBreaks As New Global.DevExpress.XtraCharts.XYDiagramAxisYAutoScaleBreaks()
        Public ReadOnly Property Range As New Global.DevExpress.XtraCharts.XYDiagramAxisYRange()
        Public ReadOnly Property Title As New Global.DevExpress.XtraCharts.XYDiagramAxisYTitle()
        Public Property VisibleInPanesSerializable As String = ""
    End Class

    Public Class XYDiagramAxisXAutoScaleBreaks
        Public Property MaxCount As Integer
    End Class

    Public Class XYDiagramAxisXDateTimeOptions
        Public Property Format As Global.DevExpress.XtraCharts.DateTimeFormat
    End Class

    Public Class XYDiagramAxisXLabel
        Public Property Staggered As Boolean
    End Class

    Public Class XYDiagramAxisXRange
        Public ReadOnly Property ScrollingRange As New Global.DevExpress.XtraCharts.XYDiagramAxisXRangeScrollingRange()
        Public Property SideMarginsEnabled As Boolean
    End Class

    Public Class XYDiagramAxisXTitle
        Public Property [Text] As String = ""
        ''' <summary>
        ''' Starts True here, so any title with text is drawn, while DevExpress axis titles start
        ''' hidden.
        ''' </summary>
        Public Property Visible As Boolean = True
    End Class

    Public Class XYDiagramAxisYAutoScaleBreaks
        Public Property MaxCount As Integer
    End Class

    Public Class XYDiagramAxisYRange
        Public Property Auto As Boolean
        Public Property MaxValueSerializable As String = ""
        Public Property MinValueSerializable As String = ""
        Public ReadOnly Property ScrollingRange As New Global.DevExpress.XtraCharts.XYDiagramAxisYRangeScrollingRange()
        Public Property SideMarginsEnabled As Boolean
    End Class

    Public Class XYDiagramAxisYTitle
        Public Property [Text] As String = ""
        Public Property Visible As Boolean = True
    End Class

    Public Class XYDiagramAxisXRangeScrollingRange
        Public Property SideMarginsEnabled As Boolean
    End Class

    Public Class XYDiagramAxisYRangeScrollingRange
        Public Property SideMarginsEnabled As Boolean
    End Class

End Namespace
