' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPivotGrid), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraPivotGrid

    Public Class PivotGridField
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal area As Global.DevExpress.XtraPivotGrid.PivotArea)
            Me.FieldName = fieldName
            Me.Area = area
        End Sub

        Public Property FieldName As String
        Public Property Area As Global.DevExpress.XtraPivotGrid.PivotArea
        ''' <summary>
        ''' BeginInit and EndInit are empty and every property is plain storage, so no change
        ''' reaches a pivot grid, unlike DevExpress, where changing a bound field's Area or Visible
        ''' redraws its grid.
        ''' </summary>
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property AllowedAreas As Global.DevExpress.XtraPivotGrid.PivotGridAllowedAreas
        Public Property AreaIndex As Integer
        Public Property Caption As String = ""
        Public ReadOnly Property CellFormat As New Global.DevExpress.Utils.FormatInfo()
        Public ReadOnly Property GrandTotalCellFormat As New Global.DevExpress.Utils.FormatInfo()
        Public Property GroupInterval As Global.DevExpress.XtraPivotGrid.PivotGroupInterval
        Public Property Name As String = ""
        Public ReadOnly Property Options As New Global.DevExpress.XtraPivotGrid.PivotGridFieldOptions()
        Public ReadOnly Property TotalCellFormat As New Global.DevExpress.Utils.FormatInfo()
        Public ReadOnly Property TotalValueFormat As New Global.DevExpress.Utils.FormatInfo()
        Public Property UnboundExpression As String = ""
        Public Property UnboundFieldName As String = ""
        Public Property UnboundType As Global.DevExpress.Data.UnboundColumnType
        Public ReadOnly Property ValueFormat As New Global.DevExpress.Utils.FormatInfo()
        Public Property Visible As Boolean = True
    End Class

    Public Class PivotGridFieldOptions
        Public Property AllowRunTimeSummaryChange As Boolean = True
    End Class

End Namespace
