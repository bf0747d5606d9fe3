' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid), built on System.Windows.Forms.
' Reads and evaluates the criteria language the files write in filter strings, unbound expressions and
' format conditions: [Field], literals ('text', 12.5, #2024-01-31#, True/False/Null), + - * / %,
' = == <> != < <= > >=, And/Or/Not (&& || !), Is [Not] Null, In (...), Between(...) and the functions
' Iif, IsNull, IsNullOrEmpty, Abs, Round, Len, Upper, Lower, Trim, ToStr, Contains, StartsWith,
' EndsWith, Today, Now, LocalDateTimeToday, DateDiffDay, GetYear/GetMonth/GetDay.

Namespace DevExpress.XtraGrid

    Friend NotInheritable Class CriteriaEvaluator

        Private ReadOnly _text As String
        Private _pos As Integer
        Private ReadOnly _field As Global.System.Func(Of String, Object)

        Private Sub New(ByVal text As String, ByVal field As Global.System.Func(Of String, Object))
            _text = text
            _field = field
        End Sub

        ' Evaluates an expression, reading fields through the given function.
        Public Shared Function Evaluate(ByVal expression As String, ByVal field As Global.System.Func(Of String, Object)) As Object
            If String.IsNullOrWhiteSpace(expression) Then Return Nothing
            Dim ev As New CriteriaEvaluator(expression, field)
            Dim result = ev.ParseOr()
            ev.SkipSpace()
            If ev._pos < ev._text.Length Then Throw New FormatException("Unexpected text in criteria: " & expression.Substring(ev._pos))
            Return result
        End Function

        ' True when a criteria holds for a row (an empty criteria always holds, an error never does).
        Public Shared Function IsMet(ByVal expression As String, ByVal field As Global.System.Func(Of String, Object)) As Boolean
            If String.IsNullOrWhiteSpace(expression) Then Return True
            Try
                Return ToBool(Evaluate(expression, field))
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Shared Function ToBool(ByVal value As Object) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            If TypeOf value Is String Then
                Dim b As Boolean
                If Boolean.TryParse(CStr(value), b) Then Return b
                Return CStr(value).Length > 0
            End If
            Try
                Return Convert.ToDouble(value) <> 0
            Catch ex As Exception
                Return True
            End Try
        End Function

        ' Quotes a value as a criteria literal.
        Public Shared Function Literal(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return "Null"
            If TypeOf value Is String Then Return "'" & CStr(value).Replace("'", "''") & "'"
            If TypeOf value Is Boolean Then Return If(CBool(value), "True", "False")
            If TypeOf value Is Date Then Return "#" & CDate(value).ToString("yyyy-MM-dd HH:mm:ss", Global.System.Globalization.CultureInfo.InvariantCulture) & "#"
            If TypeOf value Is Global.System.IFormattable Then Return DirectCast(value, Global.System.IFormattable).ToString(Nothing, Global.System.Globalization.CultureInfo.InvariantCulture)
            Return "'" & value.ToString().Replace("'", "''") & "'"
        End Function

        Private Sub SkipSpace()
            While _pos < _text.Length AndAlso Char.IsWhiteSpace(_text(_pos))
                _pos += 1
            End While
        End Sub

        Private Function Peek(ByVal token As String) As Boolean
            SkipSpace()
            If String.Compare(_text, _pos, token, 0, token.Length, StringComparison.OrdinalIgnoreCase) <> 0 Then Return False
            If Char.IsLetter(token(token.Length - 1)) Then
                Dim after = _pos + token.Length
                If after < _text.Length AndAlso (Char.IsLetterOrDigit(_text(after)) OrElse _text(after) = "_"c) Then Return False
            End If
            Return True
        End Function

        Private Function Accept(ByVal token As String) As Boolean
            If Not Peek(token) Then Return False
            _pos += token.Length
            Return True
        End Function

        Private Sub Expect(ByVal token As String)
            If Not Accept(token) Then Throw New FormatException("'" & token & "' expected in criteria: " & _text)
        End Sub

        Private Function ParseOr() As Object
            Dim left = ParseAnd()
            While Accept("||") OrElse Accept("Or")
                Dim right = ParseAnd()
                left = ToBool(left) OrElse ToBool(right)
            End While
            Return left
        End Function

        Private Function ParseAnd() As Object
            Dim left = ParseNot()
            While Accept("&&") OrElse Accept("And")
                Dim right = ParseNot()
                left = ToBool(left) AndAlso ToBool(right)
            End While
            Return left
        End Function

        Private Function ParseNot() As Object
            If Accept("Not") Then Return Not ToBool(ParseNot())
            If Peek("!") AndAlso Not Peek("!=") Then
                _pos += 1
                Return Not ToBool(ParseNot())
            End If
            Return ParseCompare()
        End Function

        Private Function ParseCompare() As Object
            Dim left = ParseAdd()
            If Accept("Is") Then
                Dim negate = Accept("Not")
                Expect("Null")
                Dim isNull = IsNothingOrNull(left)
                Return If(negate, Not isNull, isNull)
            End If
            If Peek("Not") Then
                Dim save = _pos
                Accept("Not")
                If Accept("In") Then Return Not InList(left)
                If Accept("Between") Then Return Not BetweenList(left)
                _pos = save
            End If
            If Accept("In") Then Return InList(left)
            If Accept("Between") Then Return BetweenList(left)
            For Each op In New String() {"==", "<>", "!=", "<=", ">=", "=", "<", ">"}
                If Accept(op) Then
                    Dim right = ParseAdd()
                    Dim c = CompareValues(left, right)
                    Select Case op
                        Case "==", "=" : Return c = 0
                        Case "<>", "!=" : Return c <> 0
                        Case "<" : Return c < 0 AndAlso Not IsNothingOrNull(left) AndAlso Not IsNothingOrNull(right)
                        Case ">" : Return c > 0 AndAlso Not IsNothingOrNull(left) AndAlso Not IsNothingOrNull(right)
                        Case "<=" : Return c <= 0 AndAlso Not IsNothingOrNull(left) AndAlso Not IsNothingOrNull(right)
                        Case ">=" : Return c >= 0 AndAlso Not IsNothingOrNull(left) AndAlso Not IsNothingOrNull(right)
                    End Select
                End If
            Next
            If Accept("Like") Then
                Dim pattern = ToText(ParseAdd())
                Dim rx = "^" & Global.System.Text.RegularExpressions.Regex.Escape(pattern).Replace("%", ".*").Replace("_", ".") & "$"
                Return Global.System.Text.RegularExpressions.Regex.IsMatch(ToText(left), rx, Global.System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            End If
            Return left
        End Function

        Private Function InList(ByVal left As Object) As Boolean
            Expect("(")
            Dim found = False
            Do
                Dim v = ParseOr()
                If CompareValues(left, v) = 0 Then found = True
            Loop While Accept(",")
            Expect(")")
            Return found
        End Function

        Private Function BetweenList(ByVal left As Object) As Boolean
            Expect("(")
            Dim low = ParseOr()
            Expect(",")
            Dim high = ParseOr()
            Expect(")")
            Return CompareValues(left, low) >= 0 AndAlso CompareValues(left, high) <= 0
        End Function

        Private Function ParseAdd() As Object
            Dim left = ParseMul()
            Do
                If Accept("+") Then
                    Dim right = ParseMul()
                    If TypeOf left Is String OrElse TypeOf right Is String Then
                        left = ToText(left) & ToText(right)
                    ElseIf IsNothingOrNull(left) OrElse IsNothingOrNull(right) Then
                        left = Nothing
                    ElseIf TypeOf left Is Date AndAlso TypeOf right Is TimeSpan Then
                        left = CDate(left).Add(CType(right, TimeSpan))
                    Else
                        left = ToNumber(left) + ToNumber(right)
                    End If
                ElseIf Peek("-") Then
                    _pos += 1
                    Dim right = ParseMul()
                    If IsNothingOrNull(left) OrElse IsNothingOrNull(right) Then
                        left = Nothing
                    ElseIf TypeOf left Is Date AndAlso TypeOf right Is Date Then
                        left = CDate(left) - CDate(right)
                    Else
                        left = ToNumber(left) - ToNumber(right)
                    End If
                Else
                    Exit Do
                End If
            Loop
            Return left
        End Function

        Private Function ParseMul() As Object
            Dim left = ParseUnary()
            Do
                Dim op As String = Nothing
                If Accept("*") Then
                    op = "*"
                ElseIf Accept("/") Then
                    op = "/"
                ElseIf Accept("%") Then
                    op = "%"
                Else
                    Exit Do
                End If
                Dim right = ParseUnary()
                If IsNothingOrNull(left) OrElse IsNothingOrNull(right) Then
                    left = Nothing
                ElseIf op = "*" Then
                    ' Two Integers multiply to a Double here (3 * 4 gives 12.0 as a Double),
                    ' whereas DevExpress keeps an integer result for integer operands.
                    left = ToNumber(left) * ToNumber(right)
                ElseIf op = "/" Then
                    left = ToNumber(left) / ToNumber(right)
                Else
                    left = ToNumber(left) Mod ToNumber(right)
                End If
            Loop
            Return left
        End Function

        Private Function ParseUnary() As Object
            If Peek("-") Then
                _pos += 1
                Dim v = ParseUnary()
                If IsNothingOrNull(v) Then Return Nothing
                Return -ToNumber(v)
            End If
            If Accept("+") Then Return ParseUnary()
            Return ParsePrimary()
        End Function

        Private Function ParsePrimary() As Object
            SkipSpace()
            If _pos >= _text.Length Then Throw New FormatException("Criteria ends too early: " & _text)
            Dim c = _text(_pos)
            If c = "("c Then
                _pos += 1
                Dim v = ParseOr()
                Expect(")")
                Return v
            End If
            If c = "["c Then
                Dim close = _text.IndexOf("]"c, _pos)
                If close < 0 Then Throw New FormatException("']' expected in criteria: " & _text)
                Dim name = _text.Substring(_pos + 1, close - _pos - 1)
                _pos = close + 1
                Return If(_field Is Nothing, Nothing, _field(name))
            End If
            If c = "'"c Then
                Dim sb As New Global.System.Text.StringBuilder()
                _pos += 1
                Do
                    If _pos >= _text.Length Then Throw New FormatException("Unclosed text in criteria: " & _text)
                    If _text(_pos) = "'"c Then
                        If _pos + 1 < _text.Length AndAlso _text(_pos + 1) = "'"c Then
                            sb.Append("'"c)
                            _pos += 2
                            Continue Do
                        End If
                        _pos += 1
                        Exit Do
                    End If
                    sb.Append(_text(_pos))
                    _pos += 1
                Loop
                Return sb.ToString()
            End If
            If c = "#"c Then
                Dim close = _text.IndexOf("#"c, _pos + 1)
                If close < 0 Then Throw New FormatException("'#' expected in criteria: " & _text)
                Dim s = _text.Substring(_pos + 1, close - _pos - 1)
                _pos = close + 1
                Return Date.Parse(s, Global.System.Globalization.CultureInfo.InvariantCulture)
            End If
            If Char.IsDigit(c) OrElse c = "."c Then
                Dim start = _pos
                While _pos < _text.Length AndAlso (Char.IsDigit(_text(_pos)) OrElse _text(_pos) = "."c)
                    _pos += 1
                End While
                Dim s = _text.Substring(start, _pos - start)
                ' Type suffixes (12m, 3L, 1.5f ...) are read and dropped.
                While _pos < _text.Length AndAlso Char.IsLetter(_text(_pos))
                    _pos += 1
                End While
                ' A number with a dot becomes a Decimal here (12.5 gives 12.5D), where the
                ' DevExpress parser gives a Double.
                If s.Contains(".") Then Return Decimal.Parse(s, Global.System.Globalization.CultureInfo.InvariantCulture)
                Dim l = Long.Parse(s, Global.System.Globalization.CultureInfo.InvariantCulture)
                If l <= Integer.MaxValue Then Return CInt(l)
                Return l
            End If
            If Char.IsLetter(c) OrElse c = "_"c Then
                Dim start = _pos
                While _pos < _text.Length AndAlso (Char.IsLetterOrDigit(_text(_pos)) OrElse _text(_pos) = "_"c OrElse _text(_pos) = "."c)
                    _pos += 1
                End While
                Dim name = _text.Substring(start, _pos - start)
                Select Case name.ToLowerInvariant()
                    Case "true" : Return True
                    Case "false" : Return False
                    Case "null", "nothing" : Return Nothing
                End Select
                SkipSpace()
                If _pos < _text.Length AndAlso _text(_pos) = "("c Then
                    _pos += 1
                    Dim args As New List(Of Object)
                    If Not Accept(")") Then
                        Do
                            args.Add(ParseOr())
                        Loop While Accept(",")
                        Expect(")")
                    End If
                    Return CallFunction(name, args)
                End If
                ' A bare name reads as a field, as in "Not UseAccountNumber".
                Return If(_field Is Nothing, Nothing, _field(name))
            End If
            Throw New FormatException("Unexpected '" & c & "' in criteria: " & _text)
        End Function

        Private Shared Function CallFunction(ByVal name As String, ByVal a As List(Of Object)) As Object
            Select Case name.ToLowerInvariant()
                Case "iif"
                    ' Iif(c1, v1, c2, v2, ..., else)
                    Dim i = 0
                    While i + 1 < a.Count
                        If ToBool(a(i)) Then Return a(i + 1)
                        i += 2
                    End While
                    Return If(i < a.Count, a(i), Nothing)
                Case "isnull"
                    If a.Count >= 2 Then Return If(IsNothingOrNull(a(0)), a(1), a(0))
                    Return IsNothingOrNull(a(0))
                Case "isnullorempty" : Return IsNothingOrNull(a(0)) OrElse ToText(a(0)).Length = 0
                Case "abs" : Return If(IsNothingOrNull(a(0)), Nothing, CObj(Math.Abs(ToNumber(a(0)))))
                Case "round"
                    Dim digits = If(a.Count > 1, CInt(ToNumber(a(1))), 0)
                    Return If(IsNothingOrNull(a(0)), Nothing, CObj(Math.Round(ToNumber(a(0)), digits)))
                Case "len" : Return ToText(a(0)).Length
                Case "upper" : Return ToText(a(0)).ToUpper()
                Case "lower" : Return ToText(a(0)).ToLower()
                Case "trim" : Return ToText(a(0)).Trim()
                Case "tostr" : Return ToText(a(0))
                Case "concat" : Return String.Concat(a.Select(Function(x) ToText(x)))
                Case "contains" : Return ToText(a(0)).IndexOf(ToText(a(1)), StringComparison.CurrentCultureIgnoreCase) >= 0
                Case "startswith" : Return ToText(a(0)).StartsWith(ToText(a(1)), StringComparison.CurrentCultureIgnoreCase)
                Case "endswith" : Return ToText(a(0)).EndsWith(ToText(a(1)), StringComparison.CurrentCultureIgnoreCase)
                Case "today", "localdatetimetoday" : Return Date.Today
                Case "now", "localdatetimenow" : Return Date.Now
                Case "datediffday"
                    If IsNothingOrNull(a(0)) OrElse IsNothingOrNull(a(1)) Then Return Nothing
                    Return CInt((CDate(a(1)).Date - CDate(a(0)).Date).TotalDays)
                Case "getyear" : Return If(IsNothingOrNull(a(0)), Nothing, CObj(CDate(a(0)).Year))
                Case "getmonth" : Return If(IsNothingOrNull(a(0)), Nothing, CObj(CDate(a(0)).Month))
                Case "getday" : Return If(IsNothingOrNull(a(0)), Nothing, CObj(CDate(a(0)).Day))
                Case "getdate" : Return If(IsNothingOrNull(a(0)), Nothing, CObj(CDate(a(0)).Date))
                Case "adddays" : Return If(IsNothingOrNull(a(0)), Nothing, CObj(CDate(a(0)).AddDays(ToNumber(a(1)))))
            End Select
            ' Other DevExpress criteria functions, such as Substring, Replace or Power, are not
            ' handled here and end in this exception, which IsMet turns into a criteria that
            ' fails.
            Throw New NotSupportedException("Criteria function " & name & " is not supported.")
        End Function

        Public Shared Function IsNothingOrNull(ByVal value As Object) As Boolean
            Return value Is Nothing OrElse TypeOf value Is DBNull
        End Function

        Private Shared Function ToText(ByVal value As Object) As String
            If IsNothingOrNull(value) Then Return ""
            Return Convert.ToString(value, Global.System.Globalization.CultureInfo.CurrentCulture)
        End Function

        Private Shared Function ToNumber(ByVal value As Object) As Double
            If IsNothingOrNull(value) Then Return 0
            If TypeOf value Is Boolean Then Return If(CBool(value), 1, 0)
            If TypeOf value Is TimeSpan Then Return CType(value, TimeSpan).TotalDays
            Return Convert.ToDouble(value, Global.System.Globalization.CultureInfo.CurrentCulture)
        End Function

        Private Shared Function IsNumber(ByVal value As Object) As Boolean
            Return TypeOf value Is Byte OrElse TypeOf value Is Short OrElse TypeOf value Is Integer OrElse TypeOf value Is Long OrElse
                TypeOf value Is Single OrElse TypeOf value Is Double OrElse TypeOf value Is Decimal OrElse TypeOf value Is SByte OrElse
                TypeOf value Is UShort OrElse TypeOf value Is UInteger OrElse TypeOf value Is ULong
        End Function

        ' Orders two values the way the grid sorts them: nulls first, numbers as numbers, text
        ' without regard to case.
        Public Shared Function CompareValues(ByVal a As Object, ByVal b As Object) As Integer
            Dim an = IsNothingOrNull(a), bn = IsNothingOrNull(b)
            If an AndAlso bn Then Return 0
            If an Then Return -1
            If bn Then Return 1
            If TypeOf a Is Boolean OrElse TypeOf b Is Boolean Then
                Return ToBool(a).CompareTo(ToBool(b))
            End If
            If (IsNumber(a) OrElse TypeOf a Is String) AndAlso (IsNumber(b) OrElse TypeOf b Is String) AndAlso (IsNumber(a) OrElse IsNumber(b)) Then
                Dim da, db As Double
                If Double.TryParse(Convert.ToString(a), da) AndAlso Double.TryParse(Convert.ToString(b), db) Then Return da.CompareTo(db)
            End If
            If TypeOf a Is Date OrElse TypeOf b Is Date Then
                Dim da, db As Date
                If TypeOf a Is Date Then da = CDate(a) Else If Not Date.TryParse(Convert.ToString(a), da) Then Return String.Compare(ToText(a), ToText(b), StringComparison.CurrentCultureIgnoreCase)
                If TypeOf b Is Date Then db = CDate(b) Else If Not Date.TryParse(Convert.ToString(b), db) Then Return String.Compare(ToText(a), ToText(b), StringComparison.CurrentCultureIgnoreCase)
                Return da.CompareTo(db)
            End If
            If TypeOf a Is String OrElse TypeOf b Is String Then
                Return String.Compare(ToText(a), ToText(b), StringComparison.CurrentCultureIgnoreCase)
            End If
            If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return DirectCast(a, IComparable).CompareTo(b)
            Return String.Compare(ToText(a), ToText(b), StringComparison.CurrentCultureIgnoreCase)
        End Function

    End Class

End Namespace
