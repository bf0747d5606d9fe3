' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Utils

    Public Class ToolTipTitleItem

        Public Sub New()
        End Sub

        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Property Image As Global.System.Drawing.Image
        Public Property [Text] As String = ""
    End Class

End Namespace
