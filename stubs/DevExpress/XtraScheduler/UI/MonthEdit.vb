' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler.UI

    Public Class MonthEdit
        Inherits Global.DevExpress.XtraEditors.ComboBoxEdit

        Public Sub New()
        End Sub

        Public Property Month As Integer
        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraScheduler.UI.RepositoryItemMonthEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraScheduler.UI.RepositoryItemMonthEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraScheduler.UI.RepositoryItemMonthEdit)
            End Get
        End Property
    End Class

End Namespace
