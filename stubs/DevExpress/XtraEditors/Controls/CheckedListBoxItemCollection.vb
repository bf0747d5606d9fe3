' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Controls), built on System.Windows.Forms.

Namespace DevExpress.XtraEditors.Controls

    Public Class CheckedListBoxItem
        Public Sub New()
        End Sub

        Public Sub New(ByVal value As Object, ByVal description As String, ByVal checkState As Global.System.Windows.Forms.CheckState, ByVal enabled As Boolean)
            Me.Value = value
            Me.Description = description
            Me.CheckState = checkState
            Me.Enabled = enabled
        End Sub

        Public Property Value As Object
        Public Property Description As String
        Public Property CheckState As Global.System.Windows.Forms.CheckState
        Public Property Enabled As Boolean = True

        Public Overrides Function ToString() As String
            Return If(Description, If(Value Is Nothing, "", Value.ToString()))
        End Function
    End Class

    Public Class CheckedListBoxItemCollection
        Inherits Global.DevExpress.Utils.DXCollection(Of CheckedListBoxItem)

        Public Overloads Sub Add(ByVal value As Object)
            Add(New CheckedListBoxItem(value, Nothing, Global.System.Windows.Forms.CheckState.Unchecked, True))
        End Sub

        Public Overloads Sub Add(ByVal value As Object, ByVal description As String, ByVal checkState As Global.System.Windows.Forms.CheckState, ByVal enabled As Boolean)
            Add(New CheckedListBoxItem(value, description, checkState, enabled))
        End Sub

        Public Overloads Sub Add(ByVal value As Object, ByVal description As String)
            Add(New CheckedListBoxItem(value, description, Global.System.Windows.Forms.CheckState.Unchecked, True))
        End Sub

        ' The values of the checked items.
        Public Function GetCheckedValues() As Global.System.Collections.Generic.List(Of Object)
            Dim result As New Global.System.Collections.Generic.List(Of Object)
            For Each item As CheckedListBoxItem In Me
                If item.CheckState = Global.System.Windows.Forms.CheckState.Checked Then result.Add(item.Value)
            Next
            Return result
        End Function
    End Class

End Namespace
