' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A colour editor: the text box shows the colour (and its name); the drop-down button opens a colour dialog.
' EditValue is the Color, or its ARGB Integer when Properties.StoreColorAsInteger (as an Integer setting
' bound to EditValue holds it); either form may be assigned.

Namespace DevExpress.XtraEditors

    Public Class ColorEdit
        Inherits Global.DevExpress.XtraEditors.PopupBaseEdit

        Public Sub New()
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemColorEdit)
            End Get
        End Property

        Public Property Color As Global.System.Drawing.Color
            Get
                Return ToColor(EditValue)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                EditValue = value
            End Set
        End Property

        Private Shared Function ToColor(ByVal value As Object) As Global.System.Drawing.Color
            If TypeOf value Is Global.System.Drawing.Color Then Return DirectCast(value, Global.System.Drawing.Color)
            If IsNullValue(value) Then Return Global.System.Drawing.Color.Empty
            Try
                Return Global.System.Drawing.Color.FromArgb(Global.System.Convert.ToInt32(value))
            Catch ex As Global.System.Exception
                Return Global.System.Drawing.Color.Empty
            End Try
        End Function

        Protected Overrides Function NormalizeEditValue(ByVal value As Object) As Object
            If IsNullValue(value) Then Return value
            Dim c = ToColor(value)
            If Properties.StoreColorAsInteger Then Return c.ToArgb()
            Return c
        End Function

        Protected Overrides Function TextEditorDisabled() As Boolean
            Return True
        End Function

        Protected Overrides Function FormatForDisplay(ByVal value As Object) As String
            Dim c = ToColor(value)
            If c.IsNamedColor Then Return c.Name
            Return c.R & ", " & c.G & ", " & c.B
        End Function

        ''' <summary>
        ''' The whole text box is tinted with the colour, with white text on dark colours and black
        ''' on light ones, and an empty or fully transparent colour keeps the system window colours.
        ''' DevExpress instead draws a small colour swatch beside the text.
        ''' </summary>
        Protected Overrides Sub UpdateDisplay()
            MyBase.UpdateDisplay()
            Dim c = ToColor(EditValue)
            If c.IsEmpty OrElse c.A = 0 Then
                InnerTextBox.BackColor = Global.System.Drawing.SystemColors.Window
                InnerTextBox.ForeColor = Global.System.Drawing.SystemColors.WindowText
            Else
                InnerTextBox.BackColor = Global.System.Drawing.Color.FromArgb(255, c)
                InnerTextBox.ForeColor = If(c.GetBrightness() < 0.5F, Global.System.Drawing.Color.White, Global.System.Drawing.Color.Black)
            End If
        End Sub

        ' The drop-down is the standard colour dialog.
        Protected Friend Overrides Sub ShowPopup()
            ' DevExpress ColorEdit opens its own popup palette with Custom, Web and System tabs,
            ' not a dialog. Here the choice is modal, and EditValue changes only when the dialog
            ' returns OK.
            If Properties.ReadOnly OrElse Not Enabled Then Return
            Using dialog As New Global.System.Windows.Forms.ColorDialog() With {.Color = Color, .FullOpen = True}
                If dialog.ShowDialog(FindForm()) = Global.System.Windows.Forms.DialogResult.OK Then EditValue = dialog.Color
            End Using
        End Sub
    End Class

End Namespace
