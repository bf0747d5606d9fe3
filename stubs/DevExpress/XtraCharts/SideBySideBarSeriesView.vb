' Stand-in for the DevExpress WinForms suite (DevExpress.XtraCharts), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraCharts

    ''' <summary>
    ''' The chart here reads none of these settings; bars share 80% of each argument slot whatever
    ''' BarWidth holds, while DevExpress sizes them by BarWidth.
    ''' </summary>
    Public Class SideBySideBarSeriesView
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property BarWidth As Double
        Public Property ColorEach As Boolean
        Public ReadOnly Property FillStyle As New Global.DevExpress.XtraCharts.SideBySideBarSeriesViewFillStyle()
        Public ReadOnly Property Shadow As New Global.DevExpress.XtraCharts.SideBySideBarSeriesViewShadow()
    End Class

    Public Class SideBySideBarSeriesViewFillStyle
        Public Property FillMode As Global.DevExpress.XtraCharts.FillMode
    End Class

    Public Class SideBySideBarSeriesViewShadow
        Public Property Size As Integer
        Public Property Visible As Boolean = True
    End Class

End Namespace
