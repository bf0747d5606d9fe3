''' <summary>
''' Shows a chart with print preview and close buttons, and switches the totals fed to the chart
''' through the chart data source options of PG1 on General.pnlCustomReports; totals are off on load
''' and then follow the checkbox.
''' </summary>
Public Class frmOccupancyGraph

    Private Sub frmOccupancyGraph_Load(sender As Object, e As EventArgs) Handles Me.Load
        ShowTotals(False)
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ChartControl1.ShowRibbonPrintPreview()
    End Sub

    Private Sub ckShowTotals_CheckedChanged(sender As Object, e As EventArgs) Handles ckShowTotals.CheckedChanged
        ShowTotals(ckShowTotals.Checked)
    End Sub

    ''' <summary>
    ''' Sets all six row and column total flags to one value, so totals are provided all together or
    ''' not at all; the setting lives on the shared PG1 and remains after this form closes.
    ''' </summary>
    Public Sub ShowTotals(Show As Boolean)
        General.pnlCustomReports.PG1.OptionsChartDataSource.ProvideColumnCustomTotals = Show
        General.pnlCustomReports.PG1.OptionsChartDataSource.ProvideColumnGrandTotals = Show
        General.pnlCustomReports.PG1.OptionsChartDataSource.ProvideColumnTotals = Show

        General.pnlCustomReports.PG1.OptionsChartDataSource.ProvideRowCustomTotals = Show
        General.pnlCustomReports.PG1.OptionsChartDataSource.ProvideRowGrandTotals = Show
        General.pnlCustomReports.PG1.OptionsChartDataSource.ProvideRowTotals = Show
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
