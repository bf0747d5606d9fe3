' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.DXErrorProvider), built on System.Windows.Forms.
' A rule comparing the editor's value with Value1 (or requiring it to be blank / not blank).

Namespace DevExpress.XtraEditors.DXErrorProvider

    Public Class ConditionValidationRule
        Inherits ValidationRuleBase

        Public Sub New()
        End Sub

        Public Property ConditionOperator As Global.DevExpress.XtraEditors.DXErrorProvider.ConditionOperator
        Public Property Value1 As Object

        Public Overrides Function Validate(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Object) As Boolean
            Select Case ConditionOperator
                Case ConditionOperator.None : Return True
                Case ConditionOperator.IsBlank : Return IsBlank(value)
                Case ConditionOperator.IsNotBlank : Return Not IsBlank(value)
            End Select
            If IsBlank(value) OrElse Value1 Is Nothing Then Return False
            Dim c = Compare(value, Value1)
            Select Case ConditionOperator
                Case ConditionOperator.GreaterOrEqual : Return c >= 0
                Case ConditionOperator.LessOrEqual : Return c <= 0
            End Select
            Return Holds(c, ConditionOperator)
        End Function
    End Class

End Namespace
