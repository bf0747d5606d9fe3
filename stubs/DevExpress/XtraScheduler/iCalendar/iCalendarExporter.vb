' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler.iCalendar), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use. Export writes the storage's appointments
' to an iCalendar (.ics) file: one VEVENT each with its dates, subject, description and resource, and its custom fields
' as X- properties under CustomPropertyIndentifier.

Namespace DevExpress.XtraScheduler.iCalendar

    Public Class iCalendarExporter
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Private ReadOnly Storage As Global.DevExpress.XtraScheduler.SchedulerStorage

        Public Sub New()
        End Sub
        Public Sub New(ByVal storage As Global.DevExpress.XtraScheduler.SchedulerStorage)
            Me.New()
            Me.Storage = storage
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property CustomPropertyIndentifier As String = ""
        Public Property ProductIdentifier As String = ""

        ''' <summary>
        ''' Unlike the DevExpress exporter, this stub writes no recurrence rules or reminders. Each
        ''' appointment from AppointmentList becomes one plain VEVENT with local times, or dates for
        ''' all-day appointments. Custom fields become X- lines.
        ''' </summary>
        Public Sub Export(ByVal path As String)
            Dim Lines As New Global.System.Collections.Generic.List(Of String)
            Lines.Add("BEGIN:VCALENDAR")
            Lines.Add("VERSION:2.0")
            Lines.Add("PRODID:-//" & Escape(ProductIdentifier) & "//EN")
            Lines.Add("CALSCALE:GREGORIAN")
            Dim Stamp As String = Global.System.DateTime.UtcNow.ToString("yyyyMMdd\THHmmss\Z", Global.System.Globalization.CultureInfo.InvariantCulture)
            Dim Prefix As String = "X-" & If(String.IsNullOrEmpty(CustomPropertyIndentifier), "", CustomPropertyIndentifier.ToUpperInvariant() & "-")
            Dim Index As Integer = 0
            If Storage IsNot Nothing Then
                For Each A As Global.DevExpress.XtraScheduler.Appointment In Storage.AppointmentList()
                    Index += 1
                    Lines.Add("BEGIN:VEVENT")
                    Lines.Add("UID:" & Index & "-" & A.Start.ToString("yyyyMMddHHmmss", Global.System.Globalization.CultureInfo.InvariantCulture) & "-" & A.ResourceId & "@" & Escape(If(CustomPropertyIndentifier, "")))
                    Lines.Add("DTSTAMP:" & Stamp)
                    If A.AllDay Then
                        Lines.Add("DTSTART;VALUE=DATE:" & A.Start.ToString("yyyyMMdd", Global.System.Globalization.CultureInfo.InvariantCulture))
                        Lines.Add("DTEND;VALUE=DATE:" & A.End.ToString("yyyyMMdd", Global.System.Globalization.CultureInfo.InvariantCulture))
                    Else
                        Lines.Add("DTSTART:" & A.Start.ToString("yyyyMMdd\THHmmss", Global.System.Globalization.CultureInfo.InvariantCulture))
                        Lines.Add("DTEND:" & A.End.ToString("yyyyMMdd\THHmmss", Global.System.Globalization.CultureInfo.InvariantCulture))
                    End If
                    Lines.Add("SUMMARY:" & Escape(Global.System.Convert.ToString(A.Subject)))
                    If Not String.IsNullOrEmpty(A.Description) Then Lines.Add("DESCRIPTION:" & Escape(A.Description))
                    Dim R As Global.DevExpress.XtraScheduler.Resource = Storage.Resources.GetResourceById(A.ResourceId)
                    If R.Row IsNot Nothing Then Lines.Add("LOCATION:" & Escape(R.Caption))
                    Lines.Add(Prefix & "RESOURCEID:" & A.ResourceId)
                    For Each M As Global.DevExpress.XtraScheduler.AppointmentCustomFieldMapping In Storage.Appointments.CustomFieldMappings.OfType(Of Global.DevExpress.XtraScheduler.AppointmentCustomFieldMapping)()
                        Dim Value As Object = A.CustomFields(M.Name)
                        If Value Is Nothing OrElse TypeOf Value Is Global.System.DBNull Then Continue For
                        Lines.Add(Prefix & M.Name.ToUpperInvariant() & ":" & Escape(Global.System.Convert.ToString(Value, Global.System.Globalization.CultureInfo.InvariantCulture)))
                    Next
                    Lines.Add("END:VEVENT")
                Next
            End If
            Lines.Add("END:VCALENDAR")
            Using W As New Global.System.IO.StreamWriter(path, False, New Global.System.Text.UTF8Encoding(False))
                W.NewLine = vbCrLf
                For Each L As String In Lines
                    Fold(W, L)
                Next
            End Using
        End Sub

        ' Text values escape backslash, semicolon, comma and line breaks.
        Private Shared Function Escape(ByVal text As String) As String
            If text Is Nothing Then Return ""
            Return text.Replace("\", "\\").Replace(";", "\;").Replace(",", "\,").Replace(vbCrLf, "\n").Replace(vbLf, "\n").Replace(vbCr, "\n")
        End Function

        ' Lines longer than 75 characters go on following lines that begin with a space.
        Private Shared Sub Fold(ByVal w As Global.System.IO.TextWriter, ByVal line As String)
            Dim First As Boolean = True
            Do
                Dim Take As Integer = Global.System.Math.Min(line.Length, If(First, 75, 74))
                w.WriteLine(If(First, "", " ") & line.Substring(0, Take))
                line = line.Substring(Take)
                First = False
            Loop While line.Length > 0
        End Sub
    End Class

End Namespace
