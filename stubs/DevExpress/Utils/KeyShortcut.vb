' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Utils

    Public Class KeyShortcut

        Public Sub New()
        End Sub

        Public Sub New(ByVal key As Global.System.Windows.Forms.Keys)
            Me.Key = key
        End Sub

        Public Property Key As Global.System.Windows.Forms.Keys

    End Class

End Namespace
