' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Utils

    Public Class OptionsLayoutBase

        Public Sub New()
        End Sub


        Public Shared ReadOnly Property FullLayout As New Global.DevExpress.Utils.OptionsLayoutBase()
    End Class

End Namespace
