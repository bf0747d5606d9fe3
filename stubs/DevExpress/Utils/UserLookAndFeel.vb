' Stand-in for the DevExpress WinForms suite (DevExpress.LookAndFeel), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel

        Public Sub New()
        End Sub

        Public Property SkinName As String = ""
        Public Property Style As Global.DevExpress.LookAndFeel.LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean
    End Class

End Namespace
