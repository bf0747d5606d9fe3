' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler.UI

    Public Class ResourcesTree
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Columns As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraTreeList.Columns.TreeListColumn)
        Public ReadOnly Property OptionsBehavior As New Global.DevExpress.XtraScheduler.UI.ResourcesTreeOptionsBehavior()
        Public ReadOnly Property OptionsView As New Global.DevExpress.XtraScheduler.UI.ResourcesTreeOptionsView()
        Public ReadOnly Property RepositoryItems As New Global.DevExpress.XtraEditors.Repository.RepositoryItemCollection()
        Public Property SchedulerControl As Global.DevExpress.XtraScheduler.SchedulerControl
        Public Event FocusedNodeChanged As Global.DevExpress.XtraTreeList.FocusedNodeChangedEventHandler
        Public Event NodeCellStyle As Global.DevExpress.XtraTreeList.GetCustomNodeCellStyleEventHandler
    End Class

    Public Class ResourcesTreeOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property EnableFiltering As Boolean = True
    End Class

    Public Class ResourcesTreeOptionsView
        Public Property AutoWidth As Boolean
        Public Property EnableAppearanceEvenRow As Boolean = True
        Public Property EnableAppearanceOddRow As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
    End Class

End Namespace
