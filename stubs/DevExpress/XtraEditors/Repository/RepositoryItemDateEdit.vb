' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemDateEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemPopupBase

        Public Sub New()
        End Sub

        Public ReadOnly Property CalendarTimeProperties As New Global.DevExpress.XtraEditors.Repository.RepositoryItemDateEditCalendarTimeProperties()
        Public Property MaxValue As Object
        Public Property MinValue As Date
        Public Property NullDate As String = ""
        Public Property ShowToday As Boolean = True
        Public ReadOnly Property VistaTimeProperties As New Global.DevExpress.XtraEditors.Repository.RepositoryItemDateEditVistaTimeProperties()
    End Class

    Public Class RepositoryItemDateEditCalendarTimeProperties
        Public ReadOnly Property Buttons As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.Controls.EditorButton)
        Public Property CloseUpKey As Global.DevExpress.Utils.KeyShortcut = New Global.DevExpress.Utils.KeyShortcut()
        Public Property PopupBorderStyle As Global.DevExpress.XtraEditors.Controls.PopupBorderStyles
    End Class

    Public Class RepositoryItemDateEditVistaTimeProperties
        Public ReadOnly Property Buttons As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.Controls.EditorButton)
    End Class

End Namespace
