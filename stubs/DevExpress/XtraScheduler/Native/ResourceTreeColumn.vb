' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler.Native), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler.Native

    Public Class ResourceTreeColumn
        Inherits Global.DevExpress.XtraTreeList.Columns.TreeListColumn

        Public Sub New()
        End Sub

        Public ReadOnly Property AppearanceCell As New Global.DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearanceHeader As New Global.DevExpress.Utils.AppearanceObject()
        Public Property Caption As String = ""
        Public Property ColumnEdit As Global.DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property FieldName As String = ""
        Public Property Fixed As Global.DevExpress.XtraTreeList.Columns.FixedStyle
        Public Property Name As String = ""
        Public ReadOnly Property OptionsColumn As New Global.DevExpress.XtraScheduler.Native.ResourceTreeColumnOptionsColumn()
        Public ReadOnly Property OptionsFilter As New Global.DevExpress.XtraScheduler.Native.ResourceTreeColumnOptionsFilter()
        Public Property SortOrder As Global.System.Windows.Forms.SortOrder
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer
        Public Property Width As Integer
    End Class

    Public Class ResourceTreeColumnOptionsColumn
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property ShowInExpressionEditor As Boolean = True
    End Class

    Public Class ResourceTreeColumnOptionsFilter
        Public Property AutoFilterCondition As Global.DevExpress.XtraTreeList.Columns.AutoFilterCondition
        Public Property FilterPopupMode As Global.DevExpress.XtraTreeList.FilterPopupMode
    End Class

End Namespace
