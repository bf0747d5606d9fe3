' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class PopupBaseEdit
        Inherits Global.DevExpress.XtraEditors.ButtonEdit

        Public Sub New()
        End Sub

        Public Event QueryPopUp As Global.System.ComponentModel.CancelEventHandler
    End Class

End Namespace
