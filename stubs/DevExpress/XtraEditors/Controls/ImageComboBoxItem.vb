' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Controls), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Controls

    Public Class ImageComboBoxItem

        Public Sub New()
        End Sub

        Public Sub New(ByVal description As String, ByVal value As Object, ByVal imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub

        Public Property Description As String
        Public Property Value As Object
        Public Property ImageIndex As Integer

    End Class

End Namespace
