' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Controls), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Controls

    Public Class RadioGroupItem

        Public Sub New()
        End Sub

        Public Sub New(ByVal value As Object, ByVal description As String, Optional ByVal enabled As Boolean = True)
            Me.Value = value
            Me.Description = description
            Me.Enabled = enabled
        End Sub

        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True

    End Class

End Namespace
