' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class GridLookUpEdit
        Inherits Global.DevExpress.XtraEditors.LookUpEditBase

        Public Sub New()
        End Sub

        Public Property AllowHtmlTextInToolTip As Global.DevExpress.Utils.DefaultBoolean
        Public Property IsLoading As Boolean
        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit)
            End Get
        End Property
        Public Property ToolTipIconType As Global.DevExpress.Utils.ToolTipIconType
        Public Property ToolTipTitle As String = ""
        Public Event Popup As Global.System.EventHandler
    End Class

End Namespace
