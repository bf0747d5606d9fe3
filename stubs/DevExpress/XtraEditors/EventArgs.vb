' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class ShowDropDownControlEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Allow As Boolean = True
    End Class

    Public Delegate Sub ShowDropDownControlEventHandler(ByVal sender As Object, ByVal e As ShowDropDownControlEventArgs)

End Namespace
