' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPivotGrid), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraPivotGrid

    Public Class PivotGridControl
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property DataSource As Object
        Public ReadOnly Property Fields As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraPivotGrid.PivotGridField)
        Public Function FieldsCustomization(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property IsPrintingAvailable As Boolean
        Public ReadOnly Property OptionsChartDataSource As New Global.DevExpress.XtraPivotGrid.PivotGridControlOptionsChartDataSource()
        Public ReadOnly Property OptionsLayout As New Global.DevExpress.XtraPivotGrid.PivotGridControlOptionsLayout()
        Public Function RestoreLayoutFromXml(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function SaveLayoutToXml(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function ShowRibbonPrintPreview(ParamArray args As Object()) As Object
            Return Nothing
        End Function
    End Class

    Public Class PivotGridControlOptionsChartDataSource
        Public Property ProvideColumnCustomTotals As Boolean
        Public Property ProvideColumnGrandTotals As Boolean
        Public Property ProvideColumnTotals As Boolean
        Public Property ProvideDataByColumns As Boolean
        Public Property ProvideRowCustomTotals As Boolean
        Public Property ProvideRowGrandTotals As Boolean
        Public Property ProvideRowTotals As Boolean
    End Class

    Public Class PivotGridControlOptionsLayout
        Public Property AddNewGroups As Boolean
        Public ReadOnly Property Columns As New Global.DevExpress.XtraPivotGrid.PivotGridControlOptionsLayoutColumns()
    End Class

    Public Class PivotGridControlOptionsLayoutColumns
        Public Property StoreAllOptions As Boolean
    End Class

End Namespace
