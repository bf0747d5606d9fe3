' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A number editor: EditValue is a Decimal kept within Properties.MinValue..MaxValue (when a range is set) and
' whole unless Properties.IsFloatValue; the up/down buttons, arrow keys and mouse wheel step it by one.

Namespace DevExpress.XtraEditors

    Public Class SpinEdit
        Inherits Global.DevExpress.XtraEditors.ButtonEdit

        Public Sub New()
            MyBase.EditValue = 0D
            AddHandler InnerTextBox.KeyDown, Sub(s, e)
                                                 If e.KeyCode = Global.System.Windows.Forms.Keys.Up Then [Step](1) : e.Handled = True
                                                 If e.KeyCode = Global.System.Windows.Forms.Keys.Down Then [Step](-1) : e.Handled = True
                                             End Sub
            AddHandler InnerTextBox.MouseWheel, Sub(s, e) [Step](Math.Sign(e.Delta))
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit)
            End Get
        End Property

        ' EditValue as a Decimal (0 when empty).
        Public Overrides Property Value As Object
            Get
                ' Value is typed Object here, but the DevExpress SpinEdit.Value is a Decimal; this
                ' getter still always returns a Decimal, and 0 for an empty editor.
                Dim v = EditValue
                Return If(IsNullValue(v), 0D, Global.System.Convert.ToDecimal(v))
            End Get
            Set(ByVal v As Object)
                EditValue = v
            End Set
        End Property

        Protected Overrides Function NormalizeEditValue(ByVal value As Object) As Object
            If IsNullValue(value) Then Return value
            Dim d As Decimal
            If TypeOf value Is String Then
                If Not Decimal.TryParse(DirectCast(value, String), Global.System.Globalization.NumberStyles.Any, Nothing, d) Then Return EditValue
            Else
                Try
                    d = Global.System.Convert.ToDecimal(value)
                Catch ex As Global.System.Exception
                    Return EditValue
                End Try
            End If
            If Not Properties.IsFloatValue Then d = Math.Round(d)
            If Properties.MaxValue > Properties.MinValue Then d = Math.Max(Properties.MinValue, Math.Min(Properties.MaxValue, d))
            Return d
        End Function

        Protected Overrides Function ParseText(ByVal text As String) As Object
            If text.Trim() = "" Then Return Nothing
            Dim d As Decimal
            If Decimal.TryParse(text, Global.System.Globalization.NumberStyles.Any, Nothing, d) Then Return d
            Return EditValue
        End Function

        Protected Overrides Sub OnEditValueChanged(ByVal e As Global.System.EventArgs)
            MyBase.OnEditValueChanged(e)
            OnValueChanged(e)
        End Sub

        Private Sub [Step](ByVal delta As Integer)
            If Properties.ReadOnly OrElse delta = 0 Then Return
            ' Each step adds exactly one because there is no Increment setting here; DevExpress
            ' steps by Properties.Increment, which is 1 by default.
            EditValue = CDec(Value) + delta
        End Sub

        ' Up and down instead of the buttons in Properties.Buttons.
        Protected Overrides Function ShownButtons() As Global.System.Collections.Generic.List(Of Global.DevExpress.XtraEditors.Controls.EditorButton)
            Return New Global.System.Collections.Generic.List(Of Global.DevExpress.XtraEditors.Controls.EditorButton) From {
                New Global.DevExpress.XtraEditors.Controls.EditorButton() With {.Caption = ChrW(&H25B2), .Tag = 1},
                New Global.DevExpress.XtraEditors.Controls.EditorButton() With {.Caption = ChrW(&H25BC), .Tag = -1}}
        End Function

        Protected Overrides Sub OnEditorButtonClick(ByVal button As Global.DevExpress.XtraEditors.Controls.EditorButton)
            [Step](CInt(button.Tag))
        End Sub
    End Class

End Namespace
