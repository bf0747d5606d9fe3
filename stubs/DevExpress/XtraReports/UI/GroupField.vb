' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraReports.UI

    Public Class GroupField

        Public Sub New()
        End Sub

        Public Sub New(ByVal fieldName As String, Optional ByVal sortOrder As Global.DevExpress.XtraReports.UI.XRColumnSortOrder = Global.DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)
            Me.FieldName = fieldName
            Me.SortOrder = sortOrder
        End Sub

        Public Property FieldName As String
        Public Property SortOrder As Global.DevExpress.XtraReports.UI.XRColumnSortOrder

    End Class

End Namespace
