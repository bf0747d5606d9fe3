' Stand-in for the DevExpress WinForms suite (DevExpress.XtraCharts), built on System.Windows.Forms.
' A chart series: where its points come from (data source, argument and value members) and how it looks.

Namespace DevExpress.XtraCharts

    ''' <summary>
    ''' The chart's drawing here reads only Name, DataSource, ArgumentDataMember and the first value
    ''' member; label, legend and view settings change nothing, unlike DevExpress.
    ''' </summary>
    Public Class Series
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
            AddHandler ValueDataMembers.Changed, Sub(sender, e)
                                                     If Owner IsNot Nothing Then Owner.Invalidate()
                                                 End Sub
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' The chart showing the series, redrawn when the series' data changes.
        Friend Owner As ChartControl
        Private _argumentDataMember As String = ""
        Private _dataSource As Object

        Public Property ArgumentDataMember As String
            Get
                Return _argumentDataMember
            End Get
            Set(ByVal value As String)
                _argumentDataMember = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public ReadOnly Property ValueDataMembers As New Global.DevExpress.Utils.DXCollection(Of String)
        ''' <summary>
        ''' Never read here: dates sort only when every argument is a Date.
        ''' </summary>
        Public Property ArgumentScaleType As Global.DevExpress.XtraCharts.ScaleType
        Public Property Label As Global.DevExpress.XtraCharts.SideBySideBarSeriesLabel = New Global.DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Public Property LabelsVisibility As Global.DevExpress.Utils.DefaultBoolean
        Public Property Name As String = ""
        Public Property ShowInLegend As Boolean
        Public Property View As Global.DevExpress.XtraCharts.SideBySideBarSeriesView = New Global.DevExpress.XtraCharts.SideBySideBarSeriesView()
    End Class

End Namespace
