' Stand-in for the DevExpress WinForms suite (DevExpress.XtraLayout), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraLayout

    Public Class LayoutMenuEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Allow As Boolean = True
    End Class

End Namespace
