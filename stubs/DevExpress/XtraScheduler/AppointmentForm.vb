' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' The appointment form SchedulerControl opens on a double click: subject, resource, start, end and description of a
' copy of the appointment; OK keeps the edits (Edited), Delete asks to remove the appointment (Deleted). Read-only
' where editing is not allowed.

Namespace DevExpress.XtraScheduler

    ''' <summary>
    ''' Edits only subject, resource, start, end and description. AllDay and LabelId come over in
    ''' Copy but are never changed here. The DevExpress appointment form also offers fields such as
    ''' all day, label, status, reminder and recurrence, which this stub leaves out.
    ''' </summary>
    Friend Class AppointmentForm
        Inherits Form

        Friend ReadOnly Edited As Appointment
        Friend Deleted As Boolean

        Private ReadOnly SubjectBox As New TextBox()
        Private ReadOnly ResourceBox As New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly StartBox As New DateTimePicker() With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd/MM/yyyy HH:mm"}
        Private ReadOnly EndBox As New DateTimePicker() With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd/MM/yyyy HH:mm"}
        Private ReadOnly DescriptionBox As New TextBox() With {.Multiline = True, .ScrollBars = ScrollBars.Vertical}
        Private ReadOnly Resources As List(Of Resource)

        Friend Sub New(ByVal storage As SchedulerStorage, ByVal appointment As Appointment, ByVal canEdit As Boolean, ByVal canDelete As Boolean)
            Edited = appointment.Copy()
            Text = If(Edited.Subject Is Nothing OrElse Edited.Subject.ToString() = "", "Appointment", Edited.Subject.ToString())
            FormBorderStyle = FormBorderStyle.FixedDialog
            MinimizeBox = False
            MaximizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(420, 260)

            Resources = storage.Resources.AllResources()
            For Each R As Resource In Resources
                ResourceBox.Items.Add(R.Caption)
            Next
            ResourceBox.SelectedIndex = Resources.FindIndex(Function(R) R.Id = Edited.ResourceId)
            SubjectBox.Text = If(Edited.Subject Is Nothing, "", Edited.Subject.ToString())
            StartBox.Value = Clamp(Edited.Start)
            EndBox.Value = Clamp(Edited.End)
            DescriptionBox.Text = Edited.Description

            Dim Y As Integer = 10
            For Each Pair As KeyValuePair(Of String, Control) In New KeyValuePair(Of String, Control)() {
                    New KeyValuePair(Of String, Control)("Subject:", SubjectBox), New KeyValuePair(Of String, Control)("Resource:", ResourceBox),
                    New KeyValuePair(Of String, Control)("Start:", StartBox), New KeyValuePair(Of String, Control)("End:", EndBox)}
                Controls.Add(New Label() With {.Text = Pair.Key, .Location = New Point(10, Y + 3), .AutoSize = True})
                Pair.Value.Location = New Point(90, Y)
                Pair.Value.Width = 320
                Pair.Value.Enabled = canEdit
                Controls.Add(Pair.Value)
                Y += 28
            Next
            Controls.Add(New Label() With {.Text = "Description:", .Location = New Point(10, Y + 3), .AutoSize = True})
            DescriptionBox.Location = New Point(90, Y)
            DescriptionBox.Size = New Size(320, 70)
            DescriptionBox.ReadOnly = Not canEdit
            Controls.Add(DescriptionBox)

            Dim OkButton As New Button() With {.Text = "OK", .Location = New Point(170, 225), .Width = 75, .Enabled = canEdit}
            Dim CancelButton_ As New Button() With {.Text = If(canEdit, "Cancel", "Close"), .Location = New Point(250, 225), .Width = 75, .DialogResult = DialogResult.Cancel}
            Dim DeleteButton As New Button() With {.Text = "Delete", .Location = New Point(335, 225), .Width = 75, .Enabled = canEdit AndAlso canDelete}
            AddHandler OkButton.Click, AddressOf Accept
            AddHandler DeleteButton.Click, Sub(s, e)
                                               Deleted = True
                                               DialogResult = DialogResult.OK
                                           End Sub
            Controls.AddRange(New Control() {OkButton, CancelButton_, DeleteButton})
            AcceptButton = OkButton
            CancelButton = CancelButton_
        End Sub

        Private Shared Function Clamp(ByVal d As Date) As Date
            If d < DateTimePicker.MinimumDateTime Then Return DateTimePicker.MinimumDateTime
            If d > DateTimePicker.MaximumDateTime Then Return DateTimePicker.MaximumDateTime
            Return d
        End Function

        Private Sub Accept(ByVal sender As Object, ByVal e As EventArgs)
            If EndBox.Value < StartBox.Value Then
                MessageBox.Show(Me, "The end must not come before the start.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            Edited.Subject = SubjectBox.Text
            Edited.Start = StartBox.Value
            Edited.End = EndBox.Value
            Edited.Description = DescriptionBox.Text
            If ResourceBox.SelectedIndex >= 0 Then Edited.ResourceId = Resources(ResourceBox.SelectedIndex).Id
            DialogResult = DialogResult.OK
        End Sub
    End Class

End Namespace
