' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Utils

    Public Class SuperToolTip

        Public Sub New()
        End Sub

        Public ReadOnly Property Items As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public Function Setup(ParamArray args As Object()) As Object
            Return Nothing
        End Function
    End Class

End Namespace
