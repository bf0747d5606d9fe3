' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.DXErrorProvider), built on System.Windows.Forms.
' The base of the validation rules a DXValidationProvider checks an editor's value against.

Namespace DevExpress.XtraEditors.DXErrorProvider

    Public MustInherit Class ValidationRuleBase

        Public Property ErrorText As String = ""
        Public Property ErrorType As Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType

        ' Whether the value of the control keeps the rule.
        Public MustOverride Function Validate(ByVal control As Global.System.Windows.Forms.Control, ByVal value As Object) As Boolean

        Friend Shared Function IsBlank(ByVal value As Object) As Boolean
            Return value Is Nothing OrElse TypeOf value Is Global.System.DBNull OrElse value.ToString().Trim() = ""
        End Function

        ' Compares two values as numbers, dates or text (-1, 0, 1).
        Friend Shared Function Compare(ByVal a As Object, ByVal b As Object) As Integer
            Dim da, db As Decimal
            If Decimal.TryParse(a.ToString(), da) AndAlso Decimal.TryParse(b.ToString(), db) Then Return da.CompareTo(db)
            Dim ta, tb As Date
            If TypeOf a Is Date OrElse TypeOf b Is Date Then
                If Date.TryParse(a.ToString(), ta) AndAlso Date.TryParse(b.ToString(), tb) Then Return ta.CompareTo(tb)
            End If
            Return String.Compare(a.ToString(), b.ToString(), Global.System.StringComparison.CurrentCulture)
        End Function

        Friend Shared Function Holds(ByVal comparison As Integer, ByVal op As Integer) As Boolean
            ' op follows the numbering shared by the two operator enums up to 4: Equals, NotEquals, Less, Greater.
            Select Case op
                Case 1 : Return comparison = 0
                Case 2 : Return comparison <> 0
                Case 3 : Return comparison < 0
                Case 4 : Return comparison > 0
            End Select
            Return True
        End Function
    End Class

End Namespace
