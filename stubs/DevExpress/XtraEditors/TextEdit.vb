' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A text editor on a WinForms TextBox. What the user types becomes EditValue (as a number or date when the
' editor holds one or its mask asks for one); EditValue is shown with Properties.DisplayFormat.

Namespace DevExpress.XtraEditors

    Public Class TextEdit
        Inherits Global.DevExpress.XtraEditors.BaseEdit

        Protected ReadOnly InnerTextBox As New Global.System.Windows.Forms.TextBox()
        Private _syncing As Boolean
        Private _editing As Boolean

        Public Sub New()
            InnerTextBox.BorderStyle = Global.System.Windows.Forms.BorderStyle.FixedSingle
            InnerControl = InnerTextBox
            AddHandler InnerTextBox.TextChanged, AddressOf InnerTextChanged
            AddHandler InnerTextBox.Enter, Sub(s, e) SetEditing(True)
            AddHandler InnerTextBox.Leave, Sub(s, e) SetEditing(False)
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemTextEdit)
            End Get
        End Property
        Public Event CustomDisplayText As Global.DevExpress.XtraEditors.Controls.CustomDisplayTextEventHandler
        ''' <summary>
        ''' InvalidValue is never raised here, since only this class could raise it; DevExpress
        ''' raises it when validation rejects the entered value.
        ''' </summary>
        Public Event InvalidValue As Global.DevExpress.XtraEditors.Controls.InvalidValueExceptionEventHandler

        Public Overrides Property Text As String
            Get
                If InnerTextBox Is Nothing Then Return MyBase.Text
                Return InnerTextBox.Text
            End Get
            Set(ByVal value As String)
                If InnerTextBox Is Nothing Then
                    MyBase.Text = value
                Else
                    InnerTextBox.Text = value
                End If
            End Set
        End Property

        ' The text EditValue is shown as (DisplayFormat, then CustomDisplayText handlers).
        Protected Overridable Function DisplayText(ByVal value As Object) As String
            ' A null or DBNull value shows as empty text unless a CustomDisplayText handler
            ' changes it; DevExpress shows Properties.NullText instead.
            Dim text = If(IsNullValue(value), "", FormatForDisplay(value))
            Dim e As New Global.DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs() With {.Value = value, .DisplayText = text}
            RaiseEvent CustomDisplayText(Me, e)
            Properties.RaiseCustomDisplayText(Me, e)
            Return e.DisplayText
        End Function

        ' The text for a value (not Nothing/DBNull) before CustomDisplayText handlers see it.
        Protected Overridable Function FormatForDisplay(ByVal value As Object) As String
            Return FormatValue(value, Properties.DisplayFormat)
        End Function

        Friend Shared Function FormatValue(ByVal value As Object, ByVal format As Global.DevExpress.Utils.FormatInfo) As String
            If IsNullValue(value) Then Return ""
            Dim fmt = If(format Is Nothing, "", format.FormatString)
            Try
                If fmt <> "" AndAlso fmt.Contains("{0") Then Return String.Format(fmt, value)
                Dim f = TryCast(value, Global.System.IFormattable)
                If fmt <> "" AndAlso f IsNot Nothing Then Return f.ToString(fmt, Nothing)
            Catch ex As Global.System.FormatException
            End Try
            If TypeOf value Is Date AndAlso DirectCast(value, Date).TimeOfDay = Global.System.TimeSpan.Zero Then Return DirectCast(value, Date).ToShortDateString()
            Return value.ToString()
        End Function

        ' Shows EditValue in the text box (without turning the shown text back into a value).
        Protected Overrides Sub UpdateDisplay()
            _syncing = True
            Try
                Dim shown = If(_editing AndAlso Not InnerTextBox.ReadOnly, EditText(EditValue), DisplayText(EditValue))
                If InnerTextBox.Text <> shown Then InnerTextBox.Text = shown
            Finally
                _syncing = False
            End Try
        End Sub

        ' While the text box has the focus the value is shown for editing (EditFormat), otherwise for display.
        Private Sub SetEditing(ByVal editing As Boolean)
            _editing = editing
            If Not InnerTextBox.ReadOnly Then UpdateDisplay()
        End Sub

        ' The text shown while the user edits the value.
        Protected Overridable Function EditText(ByVal value As Object) As String
            If IsNullValue(value) Then Return ""
            If Properties.EditFormat.FormatString <> "" Then Return FormatValue(value, Properties.EditFormat)
            Return FormatValue(value, Nothing)
        End Function

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim p = Properties
            InnerTextBox.ReadOnly = p.ReadOnly OrElse TextEditorDisabled()
            If TextEditorDisabled() AndAlso Not p.ReadOnly Then InnerTextBox.BackColor = Global.System.Drawing.SystemColors.Window
            ' A MaxLength of 0 becomes the TextBox limit of 32767 characters, while in DevExpress
            ' 0 means no limit.
            InnerTextBox.MaxLength = If(p.MaxLength > 0, p.MaxLength, 32767)
            InnerTextBox.BorderStyle = If(p.BorderStyle = Global.DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, Global.System.Windows.Forms.BorderStyle.None, Global.System.Windows.Forms.BorderStyle.FixedSingle)
            Dim pc As Char = Nothing
            If p.PasswordChar IsNot Nothing AndAlso p.PasswordChar.ToString() <> "" Then pc = p.PasswordChar.ToString()(0)
            InnerTextBox.PasswordChar = pc
            If p.Appearance.Options.UseTextOptions Then
                Select Case p.Appearance.TextOptions.HAlignment
                    Case Global.DevExpress.Utils.HorzAlignment.Center : InnerTextBox.TextAlign = Global.System.Windows.Forms.HorizontalAlignment.Center
                    Case Global.DevExpress.Utils.HorzAlignment.Far : InnerTextBox.TextAlign = Global.System.Windows.Forms.HorizontalAlignment.Right
                    Case Global.DevExpress.Utils.HorzAlignment.Near : InnerTextBox.TextAlign = Global.System.Windows.Forms.HorizontalAlignment.Left
                End Select
            End If
            If p.Appearance.Options.UseBackColor AndAlso p.Appearance.BackColor.A = 255 Then InnerTextBox.BackColor = p.Appearance.BackColor
            If p.Appearance.Options.UseForeColor Then InnerTextBox.ForeColor = p.Appearance.ForeColor
        End Sub

        ' Whether the text cannot be typed (a list editor whose text editor is disabled or hidden).
        Protected Overridable Function TextEditorDisabled() As Boolean
            Return False
        End Function

        Private Sub InnerTextChanged(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            If Not _syncing Then
                If Not SetEditValue(ParseText(InnerTextBox.Text), False) Then Return
            End If
            OnTextChanged(e)
        End Sub

        ' The value the typed text stands for: a number or date when the editor holds one (or its mask is numeric
        ' or a date), otherwise the text itself.
        Protected Overridable Function ParseText(ByVal text As String) As Object
            Dim current = EditValue
            ' Only the mask type is read, to choose the parse target; EditMask does not restrict
            ' typing. Text that won't parse, such as "abc" under a Numeric mask, becomes a String
            ' EditValue. A DevExpress mask would reject those keystrokes.
            Dim mask = Properties.Mask.MaskType
            Dim target As Global.System.Type = Nothing
            If mask = Global.DevExpress.XtraEditors.Mask.MaskType.Numeric Then
                target = If(current IsNot Nothing AndAlso IsNumber(current), current.GetType(), GetType(Decimal))
            ElseIf mask = Global.DevExpress.XtraEditors.Mask.MaskType.DateTime Then
                target = GetType(Date)
            ElseIf current IsNot Nothing AndAlso (IsNumber(current) OrElse TypeOf current Is Date) Then
                target = current.GetType()
            End If
            If target Is Nothing Then Return text
            If text.Trim() = "" Then Return Nothing
            Try
                If target Is GetType(Date) Then Return Date.Parse(text)
                Dim d = Decimal.Parse(text, Global.System.Globalization.NumberStyles.Any)
                Return Global.System.Convert.ChangeType(d, target)
            Catch ex As Global.System.Exception
                Return text
            End Try
        End Function

        Friend Shared Function IsNumber(ByVal value As Object) As Boolean
            Return TypeOf value Is Decimal OrElse TypeOf value Is Double OrElse TypeOf value Is Single OrElse TypeOf value Is Integer OrElse
                TypeOf value Is Long OrElse TypeOf value Is Short OrElse TypeOf value Is Byte
        End Function

        Public Sub SelectAll()
            InnerTextBox.SelectAll()
        End Sub

        Public Sub Paste()
            InnerTextBox.Paste()
        End Sub
    End Class

End Namespace
