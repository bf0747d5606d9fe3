' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler

    Public Class Resource

        Public Sub New()
        End Sub

        Public Function CustomFields(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property Id As Integer
        Public Property Caption As String = ""
    End Class

End Namespace
