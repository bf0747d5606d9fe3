' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.DXErrorProvider), built on System.Windows.Forms.
' A rule comparing the editor's value with the value of another editor (e.g. a "to" date with its "from" date).
' When either value is blank there is nothing to compare and the rule holds.

Namespace DevExpress.XtraEditors.DXErrorProvider

    Public Class CompareAgainstControlValidationRule
        Inherits ValidationRuleBase

        Public Sub New()
        End Sub

        Public Property CompareControlOperator As Global.DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator
        Public Property Control As Global.DevExpress.XtraEditors.DateEdit

        Public Overrides Function Validate(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Object) As Boolean
            If Me.Control Is Nothing Then Return True
            Dim other = Me.Control.EditValue
            If IsBlank(value) OrElse IsBlank(other) Then Return True
            Dim c = Compare(value, other)
            Select Case CompareControlOperator
                Case CompareControlOperator.None : Return True
                Case CompareControlOperator.LessOrEqual : Return c <= 0
                Case CompareControlOperator.GreaterOrEqual : Return c >= 0
            End Select
            Return Holds(c, CompareControlOperator)
        End Function
    End Class

End Namespace
