' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class LookUpEditBase
        Inherits Global.DevExpress.XtraEditors.PopupBaseEdit

        Public Sub New()
        End Sub

    End Class

End Namespace
