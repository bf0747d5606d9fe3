' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A date editor: EditValue is a Date, or Nothing/DBNull for no date; typed text becomes a date when it reads
' as one, and the drop-down is a month calendar (limited to Properties.MinValue/MaxValue).

Namespace DevExpress.XtraEditors

    Public Class DateEdit
        Inherits Global.DevExpress.XtraEditors.PopupBaseEdit

        Public Sub New()
            AddHandler InnerTextBox.KeyDown, Sub(s, e)
                                                 ' Only Ctrl+Delete clears the date in this stub; the
                                                 ' library also clears it on Ctrl+0.
                                                 If e.KeyCode = Global.System.Windows.Forms.Keys.Delete AndAlso e.Control AndAlso Not Properties.ReadOnly Then EditValue = Nothing
                                             End Sub
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemDateEdit)
            End Get
        End Property
        Public Event DrawItem As Global.DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventHandler

        ' The date shown (Date.MinValue when there is none).
        Public Property DateTime As Date
            Get
                Dim v = EditValue
                If TypeOf v Is Date Then Return DirectCast(v, Date)
                Return Date.MinValue
            End Get
            Set(ByVal value As Date)
                EditValue = value
            End Set
        End Property

        ' Text that reads as a date is stored as one.
        Protected Overrides Function NormalizeEditValue(ByVal value As Object) As Object
            If TypeOf value Is String Then
                Dim d As Date
                If Date.TryParse(DirectCast(value, String), d) Then Return d
                If DirectCast(value, String).Trim() = "" Then Return Nothing
            End If
            Return value
        End Function

        Protected Overrides Function FormatForDisplay(ByVal value As Object) As String
            If TypeOf value Is Date AndAlso Properties.DisplayFormat.FormatString = "" Then Return DirectCast(value, Date).ToShortDateString()
            Return MyBase.FormatForDisplay(value)
        End Function

        ' Typing keeps the last date until the text reads as a date; empty text is no date.
        Protected Overrides Function ParseText(ByVal text As String) As Object
            If text.Trim() = "" Then Return Nothing
            Dim d As Date
            If Date.TryParse(text, d) Then Return d
            Return EditValue
        End Function

        Protected Overrides Function CreatePopupControl() As Global.System.Windows.Forms.Control
            Dim minDate = Properties.MinValue.Date
            Dim maxDate = If(TypeOf Properties.MaxValue Is Date, DirectCast(Properties.MaxValue, Date).Date, Date.MaxValue.Date)
            Dim current = If(TypeOf EditValue Is Date, DirectCast(EditValue, Date), Date.Today)
            Dim calendar As New MonthGrid(current.Date, minDate, maxDate, Sub(e) RaiseEvent DrawItem(Me, e))
            AddHandler calendar.DatePicked, Sub(picked As Date)
                                                If TypeOf EditValue Is Date Then picked = picked.Add(DirectCast(EditValue, Date).TimeOfDay)
                                                EditValue = picked
                                                ClosePopup()
                                            End Sub
            Return calendar
        End Function

        ' A month of day buttons with previous/next month buttons; days outside the allowed range are disabled.
        ' Each day is drawn through the editor's DrawItem handlers (which may draw the cell themselves or change
        ' the colour and font of its number).
        Private NotInheritable Class MonthGrid
            Inherits Global.System.Windows.Forms.Panel

            Private ReadOnly _selected, _min, _max As Date
            Private _month As Date
            Private ReadOnly _title As New Global.System.Windows.Forms.Label() With {.TextAlign = Global.System.Drawing.ContentAlignment.MiddleCenter}
            Private ReadOnly _days As New Global.System.Collections.Generic.List(Of Global.System.Windows.Forms.Button)
            Private ReadOnly _drawDay As Global.System.Action(Of Global.DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventArgs)
            Public Event DatePicked(ByVal day As Date)

            Public Sub New(ByVal selected As Date, ByVal minDate As Date, ByVal maxDate As Date, ByVal drawDay As Global.System.Action(Of Global.DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventArgs))
                _drawDay = drawDay
                _selected = selected
                _min = minDate
                _max = maxDate
                _month = New Date(selected.Year, selected.Month, 1)
                Const cell As Integer = 28
                Size = New Global.System.Drawing.Size(cell * 7 + 4, cell * 8 + 4)
                Dim prev As New Global.System.Windows.Forms.Button() With {.Text = "<", .Bounds = New Global.System.Drawing.Rectangle(2, 2, cell, cell - 4), .FlatStyle = Global.System.Windows.Forms.FlatStyle.Flat}
                Dim [next] As New Global.System.Windows.Forms.Button() With {.Text = ">", .Bounds = New Global.System.Drawing.Rectangle(2 + cell * 6, 2, cell, cell - 4), .FlatStyle = Global.System.Windows.Forms.FlatStyle.Flat}
                _title.Bounds = New Global.System.Drawing.Rectangle(2 + cell, 2, cell * 5, cell - 4)
                AddHandler prev.Click, Sub(s, e) ShowMonth(_month.AddMonths(-1))
                AddHandler [next].Click, Sub(s, e) ShowMonth(_month.AddMonths(1))
                Controls.AddRange(New Global.System.Windows.Forms.Control() {prev, [next], _title})
                Dim names = Global.System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.AbbreviatedDayNames
                For i As Integer = 0 To 6
                    Controls.Add(New Global.System.Windows.Forms.Label() With {.Text = names(i).Substring(0, Math.Min(2, names(i).Length)), .Bounds = New Global.System.Drawing.Rectangle(2 + i * cell, 2 + cell, cell, cell - 6), .TextAlign = Global.System.Drawing.ContentAlignment.MiddleCenter})
                Next
                For i As Integer = 0 To 41
                    Dim b As New Global.System.Windows.Forms.Button() With {.Bounds = New Global.System.Drawing.Rectangle(2 + (i Mod 7) * cell, 2 + (i \ 7 + 2) * cell - 4, cell, cell), .FlatStyle = Global.System.Windows.Forms.FlatStyle.Flat}
                    b.FlatAppearance.BorderSize = 0
                    AddHandler b.Click, Sub(s, e) RaiseEvent DatePicked(CDate(DirectCast(s, Global.System.Windows.Forms.Control).Tag))
                    AddHandler b.Paint, AddressOf PaintDay
                    _days.Add(b)
                    Controls.Add(b)
                Next
                ShowMonth(_month)
            End Sub

            Private Sub ShowMonth(ByVal month As Date)
                _month = month
                _title.Text = month.ToString("MMMM yyyy")
                ' The grid always starts on Sunday in this stub, and the day-name row starts at
                ' Sunday too; the library's calendar starts each week on the current culture's
                ' first day of the week.
                Dim first = month.AddDays(-CInt(month.DayOfWeek))
                For i As Integer = 0 To 41
                    Dim day = first.AddDays(i)
                    Dim b = _days(i)
                    b.Tag = day
                    b.Enabled = day >= _min AndAlso day <= _max
                    b.ForeColor = If(day.Month = month.Month, Global.System.Drawing.SystemColors.ControlText, Global.System.Drawing.SystemColors.GrayText)
                    b.BackColor = If(day = _selected, Global.System.Drawing.SystemColors.Highlight, If(day = Date.Today, Global.System.Drawing.SystemColors.ControlLight, Global.System.Drawing.SystemColors.Window))
                    If day = _selected Then b.ForeColor = Global.System.Drawing.SystemColors.HighlightText
                    b.Invalidate()
                Next
            End Sub

            Private Sub PaintDay(ByVal sender As Object, ByVal e As Global.System.Windows.Forms.PaintEventArgs)
                Dim b = DirectCast(sender, Global.System.Windows.Forms.Button)
                Dim args As New Global.DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventArgs() With {.Bounds = b.ClientRectangle, .[Date] = CDate(b.Tag), .Graphics = e.Graphics}
                args.Style.Font = b.Font
                args.Style.ForeColor = If(b.Enabled, b.ForeColor, Global.System.Drawing.SystemColors.GrayText)
                _drawDay(args)
                If args.Handled Then Return
                Global.System.Windows.Forms.TextRenderer.DrawText(e.Graphics, CDate(b.Tag).Day.ToString(), If(args.Style.Font, b.Font), b.ClientRectangle, args.Style.ForeColor,
                    Global.System.Windows.Forms.TextFormatFlags.HorizontalCenter Or Global.System.Windows.Forms.TextFormatFlags.VerticalCenter)
            End Sub
        End Class
    End Class

End Namespace
