' Stand-in for the DevExpress WinForms suite (DevExpress.XtraCharts), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraCharts

    Public Class ChartControl
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property DataSource As Object
        Public Property Diagram As Global.DevExpress.XtraCharts.XYDiagram = New Global.DevExpress.XtraCharts.XYDiagram()
        Public Property RuntimeSelection As Boolean
        Public ReadOnly Property Series As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraCharts.ChartControlSeriesItem)
        Public Property SeriesSerializable As Object
        Public ReadOnly Property SeriesTemplate As New Global.DevExpress.XtraCharts.ChartControlSeriesTemplate()
        Public Function ShowRibbonPrintPreview(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property SideBySideEqualBarWidth As Boolean
    End Class

    Public Class ChartControlSeriesItem
        Public Property ArgumentDataMember As String = ""
        Public Property DataSource As Object
        Public ReadOnly Property ValueDataMembers As New Global.DevExpress.Utils.DXCollection(Of Object)
    End Class

    Public Class ChartControlSeriesTemplate
        Public Property Label As Global.DevExpress.XtraCharts.SideBySideBarSeriesLabel = New Global.DevExpress.XtraCharts.SideBySideBarSeriesLabel()
    End Class

End Namespace
