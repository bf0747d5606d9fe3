' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid

    Public Class GridColumnSummaryItem
        Inherits Global.DevExpress.XtraGrid.GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(ByVal summaryType As Global.DevExpress.Data.SummaryItemType, Optional ByVal fieldName As String = Nothing, Optional ByVal displayFormat As String = Nothing, Optional ByVal tag As Object = Nothing)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
            Me.Tag = tag
        End Sub

        Public Property SummaryType As Global.DevExpress.Data.SummaryItemType
        Public Property FieldName As String
        Public Property DisplayFormat As String
        Public Property Tag As Object

    End Class

End Namespace
