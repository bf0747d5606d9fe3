' Stand-in for the DevExpress WinForms suite (DevExpress.XtraCharts), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraCharts

    Public Class Series
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property ArgumentScaleType As Global.DevExpress.XtraCharts.ScaleType
        Public Property Label As Global.DevExpress.XtraCharts.SideBySideBarSeriesLabel = New Global.DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Public Property LabelsVisibility As Global.DevExpress.Utils.DefaultBoolean
        Public Property Name As String = ""
        Public Property ShowInLegend As Boolean
        Public Property View As Global.DevExpress.XtraCharts.SideBySideBarSeriesView = New Global.DevExpress.XtraCharts.SideBySideBarSeriesView()
    End Class

End Namespace
