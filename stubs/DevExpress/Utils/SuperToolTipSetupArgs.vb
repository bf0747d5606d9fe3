' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Utils

    Public Class SuperToolTipSetupArgs

        Public Sub New()
        End Sub

        Public ReadOnly Property Contents As New Global.DevExpress.Utils.SuperToolTipSetupArgsContents()
        Public ReadOnly Property Title As New Global.DevExpress.Utils.SuperToolTipSetupArgsTitle()
    End Class

    Public Class SuperToolTipSetupArgsContents
        Public Property Image As Global.System.Drawing.Image
        Public Property [Text] As String = ""
    End Class

    Public Class SuperToolTipSetupArgsTitle
        Public Property Font As Global.System.Drawing.Font
        Public Property [Text] As String = ""
    End Class

End Namespace
