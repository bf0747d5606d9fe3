' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' The settings of a date editor: the earliest and latest date it takes; the calendar settings are kept as set.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemDateEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemPopupBase

        Public Sub New()
        End Sub

        Public ReadOnly Property CalendarTimeProperties As New Global.DevExpress.XtraEditors.Repository.RepositoryItemDateEditCalendarTimeProperties()
        ' The latest date (a Date; Nothing for none).
        Public Property MaxValue As Object
        ' The earliest date (Date.MinValue for none).
        Public Property MinValue As Date
        Public Property NullDate As String = ""
        Public Property ShowToday As Boolean = True
        Public ReadOnly Property VistaTimeProperties As New Global.DevExpress.XtraEditors.Repository.RepositoryItemDateEditVistaTimeProperties()
    End Class

    Public Class RepositoryItemDateEditCalendarTimeProperties
        Implements Global.System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Buttons As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.Controls.EditorButton)
        Public Property CloseUpKey As Global.DevExpress.Utils.KeyShortcut = New Global.DevExpress.Utils.KeyShortcut()
        Public Property PopupBorderStyle As Global.DevExpress.XtraEditors.Controls.PopupBorderStyles
    End Class

    Public Class RepositoryItemDateEditVistaTimeProperties
        Implements Global.System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Buttons As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraEditors.Controls.EditorButton)
    End Class

End Namespace
