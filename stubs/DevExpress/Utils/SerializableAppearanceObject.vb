' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Utils

    Public Class SerializableAppearanceObject
        Inherits Global.DevExpress.Utils.AppearanceObject

        Public Sub New()
        End Sub

    End Class

End Namespace
