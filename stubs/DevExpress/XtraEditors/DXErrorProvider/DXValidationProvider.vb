' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.DXErrorProvider), built on System.Windows.Forms.
' Checks editors against the rules set for them: when an editor is left (its Validating event) and when
' Validate is called. A broken rule shows the rule's ErrorText next to the editor until the value keeps it.

Namespace DevExpress.XtraEditors.DXErrorProvider

    Public Class DXValidationProvider
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Private ReadOnly _provider As New Global.System.Windows.Forms.ErrorProvider() With {.BlinkStyle = Global.System.Windows.Forms.ErrorBlinkStyle.NeverBlink}
        Private ReadOnly _rules As New Global.System.Collections.Generic.Dictionary(Of Global.System.Windows.Forms.Control, ValidationRuleBase)

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Sub SetIconAlignment(ByVal control As Global.System.Windows.Forms.Control, ByVal alignment As Global.System.Windows.Forms.ErrorIconAlignment)
            _provider.SetIconAlignment(control, alignment)
        End Sub

        ' Sets (or, with Nothing, removes) the rule the control's value must keep.
        Public Sub SetValidationRule(ByVal control As Global.System.Windows.Forms.Control, ByVal rule As ValidationRuleBase)
            If control Is Nothing Then Return
            If Not _rules.ContainsKey(control) Then AddHandler control.Validating, AddressOf ControlValidating
            If rule Is Nothing Then
                _rules.Remove(control)
                RemoveHandler control.Validating, AddressOf ControlValidating
                _provider.SetError(control, "")
            Else
                _rules(control) = rule
            End If
        End Sub

        ' Checks every control with a rule; returns whether all keep theirs.
        Public Function Validate() As Boolean
            Dim valid = True
            For Each control In _rules.Keys
                If Not Validate(control) Then valid = False
            Next
            Return valid
        End Function

        ' Checks one control against its rule and shows or clears its error.
        Public Function Validate(ByVal control As Global.System.Windows.Forms.Control) As Boolean
            Dim rule As ValidationRuleBase = Nothing
            If control Is Nothing OrElse Not _rules.TryGetValue(control, rule) Then Return True
            Dim edit = TryCast(control, Global.DevExpress.XtraEditors.BaseEdit)
            Dim value As Object = If(edit IsNot Nothing, edit.EditValue, CObj(control.Text))
            Dim ok = rule.Validate(control, value)
            _provider.SetError(control, If(ok, "", If(rule.ErrorText = "", "This value is not valid", rule.ErrorText)))
            Return ok
        End Function

        Private Sub ControlValidating(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CancelEventArgs)
            Validate(DirectCast(sender, Global.System.Windows.Forms.Control))
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then _provider.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
