' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid

    Public Class GridGroupSummaryItem
        Inherits Global.DevExpress.XtraGrid.GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(ByVal summaryType As Global.DevExpress.Data.SummaryItemType, ByVal fieldName As String, ByVal showInGroupColumnFooter As Global.DevExpress.XtraGrid.Columns.GridColumn, ByVal displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.ShowInGroupColumnFooter = showInGroupColumnFooter
            Me.DisplayFormat = displayFormat
        End Sub

        Public Property SummaryType As Global.DevExpress.Data.SummaryItemType
        Public Property FieldName As String
        Public Property ShowInGroupColumnFooter As Global.DevExpress.XtraGrid.Columns.GridColumn
        Public Property DisplayFormat As String

    End Class

End Namespace
