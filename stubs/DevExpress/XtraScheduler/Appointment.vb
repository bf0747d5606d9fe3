' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use. An appointment of a storage stands for
' one row of its data source: it reads its values through the storage's mappings, and what is set on it (a drag to
' another resource, the appointment form) is written back to that row. One made with New keeps its values itself.

Namespace DevExpress.XtraScheduler

    Public Class Appointment

        Public Sub New()
        End Sub

        Private _storage As SchedulerStorage
        Private _row As Object
        Private _loading As Boolean
        Private _start As Date
        Private _end As Date
        Private _resourceId As Integer
        Private _subject As Object
        Private _description As String = ""

        ' The values of the custom fields (the storage's CustomFieldMappings) by name.
        Public ReadOnly Property CustomFields As New CustomFieldCollection(Me)

        Public Property Duration As TimeSpan
            Get
                Return _end - _start
            End Get
            Set(ByVal value As TimeSpan)
                [End] = _start + value
            End Set
        End Property
        Public Property [End] As Date
            Get
                Return _end
            End Get
            Set(ByVal value As Date)
                _end = value
                Store(Mappings()?.End, value)
            End Set
        End Property
        Public Property Start As Date
            Get
                Return _start
            End Get
            Set(ByVal value As Date)
                _start = value
                Store(Mappings()?.Start, value)
            End Set
        End Property
        Public Property ResourceId As Integer
            Get
                Return _resourceId
            End Get
            Set(ByVal value As Integer)
                _resourceId = value
                Store(Mappings()?.ResourceId, value)
            End Set
        End Property
        Public Property Subject As Object
            Get
                Return _subject
            End Get
            Set(ByVal value As Object)
                _subject = value
                Store(Mappings()?.Subject, value)
            End Set
        End Property

        ' The value of a field of the appointment's row: a custom field name or any column of the row (DBNull kept).
        Public Function GetValue(ByVal storage As SchedulerStorage, ByVal fieldName As String) As Object
            If _row Is Nothing Then Return CustomFields(fieldName)
            Dim S As SchedulerStorage = If(storage, _storage)
            Dim Member As String = If(S Is Nothing, fieldName, SchedulerStorage.MappedMember(S.Appointments.CustomFieldMappings, fieldName))
            Return SchedulerStorage.RawValue(_row, Member)
        End Function

        ' Read from the storage's AllDay, Label and Description mappings.
        Friend Property AllDay As Boolean
        Friend Property LabelId As Integer
        Friend Property Description As String
            Get
                Return _description
            End Get
            Set(ByVal value As String)
                _description = If(value, "")
                Store(Mappings()?.Description, _description)
            End Set
        End Property

        Friend ReadOnly Property Row As Object
            Get
                Return _row
            End Get
        End Property

        Friend Sub Bind(ByVal storage As SchedulerStorage, ByVal row As Object)
            _storage = storage
            _row = row
        End Sub

        ' Reads the row's values; False when the row has no start and end date.
        Friend Function Load(ByVal storage As SchedulerStorage, ByVal row As Object) As Boolean
            Bind(storage, row)
            Dim M As SchedulerStorageAppointmentsMappings = storage.Appointments.Mappings
            Dim StartValue As Object = SchedulerStorage.FieldValue(row, M.Start)
            Dim EndValue As Object = SchedulerStorage.FieldValue(row, M.End)
            If Not TypeOf StartValue Is Date OrElse Not TypeOf EndValue Is Date Then Return False
            _start = CDate(StartValue)
            _end = CDate(EndValue)
            _subject = SchedulerStorage.FieldValue(row, M.Subject)
            _resourceId = SchedulerStorage.ToId(SchedulerStorage.FieldValue(row, M.ResourceId))
            _description = Convert.ToString(SchedulerStorage.FieldValue(row, M.Description))
            AllDay = Object.Equals(SchedulerStorage.FieldValue(row, M.AllDay), True)
            Dim LabelValue As Object = SchedulerStorage.FieldValue(row, M.Label)
            LabelId = If(LabelValue IsNot Nothing AndAlso Microsoft.VisualBasic.IsNumeric(LabelValue), Convert.ToInt32(LabelValue), 0)
            Return True
        End Function

        ' A copy not joined to any row (what a drag or the appointment form edits before it is applied).
        Friend Function Copy() As Appointment
            Dim A As New Appointment()
            A._storage = _storage
            A.CopyFrom(Me)
            A.CustomFields.CopyFrom(Me)
            Return A
        End Function

        Friend Sub CopyFrom(ByVal source As Appointment)
            Start = source.Start
            [End] = source.End
            ResourceId = source.ResourceId
            Subject = source.Subject
            Description = source.Description
            AllDay = source.AllDay
            LabelId = source.LabelId
        End Sub

        Private Function Mappings() As SchedulerStorageAppointmentsMappings
            If _row Is Nothing OrElse _storage Is Nothing Then Return Nothing
            Return _storage.Appointments.Mappings
        End Function

        Private Sub Store(ByVal member As String, ByVal value As Object)
            If _row Is Nothing OrElse String.IsNullOrEmpty(member) Then Return
            SchedulerStorage.SetFieldValue(_row, member, value)
        End Sub

        ' The custom field values of an appointment: read from its row through the storage's mappings, or kept here
        ' for an appointment that has no row.
        Public Class CustomFieldCollection
            Private ReadOnly Owner As Appointment
            Private ReadOnly Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            Friend Sub New(ByVal owner As Appointment)
                Me.Owner = owner
            End Sub
            Default Public Property Item(ByVal name As String) As Object
                Get
                    If Owner._row IsNot Nothing AndAlso Owner._storage IsNot Nothing Then
                        Return SchedulerStorage.RawValue(Owner._row, SchedulerStorage.MappedMember(Owner._storage.Appointments.CustomFieldMappings, name))
                    End If
                    Dim Value As Object = Nothing
                    Values.TryGetValue(name, Value)
                    Return Value
                End Get
                Set(ByVal value As Object)
                    If Owner._row IsNot Nothing AndAlso Owner._storage IsNot Nothing Then
                        SchedulerStorage.SetFieldValue(Owner._row, SchedulerStorage.MappedMember(Owner._storage.Appointments.CustomFieldMappings, name), value)
                    Else
                        Values(name) = value
                    End If
                End Set
            End Property
            Friend Sub CopyFrom(ByVal source As Appointment)
                If source._storage Is Nothing Then Return
                For Each M As AppointmentCustomFieldMapping In source._storage.Appointments.CustomFieldMappings.OfType(Of AppointmentCustomFieldMapping)()
                    Values(M.Name) = source.CustomFields(M.Name)
                Next
            End Sub
        End Class
    End Class

End Namespace
