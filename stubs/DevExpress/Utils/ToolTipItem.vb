' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Utils

    Public Class ToolTipItem

        Public Sub New()
        End Sub

        Public Property LeftIndent As Integer
        Public Property [Text] As String = ""
    End Class

End Namespace
