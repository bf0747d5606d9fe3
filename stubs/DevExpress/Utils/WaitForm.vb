' Stand-in for the DevExpress WinForms suite (DevExpress.XtraWaitForm), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraWaitForm

    Public Class WaitForm
        Inherits Global.DevExpress.XtraEditors.XtraForm

        Public Sub New()
        End Sub

    End Class

End Namespace
