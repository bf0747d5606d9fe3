' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A date editor: EditValue is a Date, or Nothing/DBNull for no date; typed text becomes a date when it reads
' as one, and the drop-down is a month calendar (limited to Properties.MinValue/MaxValue).

Namespace DevExpress.XtraEditors

    Public Class DateEdit
        Inherits Global.DevExpress.XtraEditors.PopupBaseEdit

        Public Sub New()
            AddHandler InnerTextBox.KeyDown, Sub(s, e)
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
            Dim calendar As New Global.System.Windows.Forms.MonthCalendar() With {.MaxSelectionCount = 1, .ShowToday = Properties.ShowToday}
            Try
                If Properties.MinValue > calendar.MinDate Then calendar.MinDate = Properties.MinValue
                If TypeOf Properties.MaxValue Is Date AndAlso DirectCast(Properties.MaxValue, Date) > calendar.MinDate Then calendar.MaxDate = DirectCast(Properties.MaxValue, Date)
                Dim current = If(TypeOf EditValue Is Date, DirectCast(EditValue, Date), Date.Today)
                If current >= calendar.MinDate AndAlso current <= calendar.MaxDate Then calendar.SetDate(current)
            Catch ex As Global.System.ArgumentException
            End Try
            calendar.Size = calendar.GetPreferredSize(Global.System.Drawing.Size.Empty)
            AddHandler calendar.DateSelected, Sub(s, e)
                                                  Dim picked = e.Start.Date
                                                  If TypeOf EditValue Is Date Then picked = picked.Add(DirectCast(EditValue, Date).TimeOfDay)
                                                  EditValue = picked
                                                  ClosePopup()
                                              End Sub
            Return calendar
        End Function
    End Class

End Namespace
