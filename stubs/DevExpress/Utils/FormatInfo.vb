' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Utils

    Public Class FormatInfo

        Public Sub New()
        End Sub

        Public Property FormatString As String = ""
        Public Property FormatType As Global.DevExpress.Utils.FormatType
    End Class

End Namespace
