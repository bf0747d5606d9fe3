' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use. The storage reads its appointments and
' resources from their data sources through the mappings (custom fields too), filters the resources (Resources.Filter,
' FilterResource), writes an appointment's changes back to its row and tells the controls showing it when those lists
' change.

Namespace DevExpress.XtraScheduler

    ''' <summary>
    ''' Reads the appointments and resources from the bound lists each time they are asked for. Each
    ''' row keeps one cached object. The storage raises Changed when either list or its data source
    ''' changes, so the controls showing it repaint.
    ''' </summary>
    Public Class SchedulerStorage
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
            AddHandler Appointments.Changed, AddressOf ListChanged
            AddHandler Resources.Changed, AddressOf ListChanged
        End Sub
        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Appointments As New Global.DevExpress.XtraScheduler.SchedulerStorageAppointments()
        ' The appointments that overlap the interval from start to end.
        Public Function GetAppointments(ByVal start As Date, ByVal [end] As Date) As Global.DevExpress.XtraScheduler.AppointmentBaseCollection
            Dim Result As New Global.DevExpress.XtraScheduler.AppointmentBaseCollection()
            ' Each result is the one appointment of its row, so a recurring series comes back as a
            ' single item. DevExpress instead returns the occurrences of recurring appointments
            ' that fall in the interval.
            For Each A As Global.DevExpress.XtraScheduler.Appointment In AppointmentList()
                If A.Start < [end] AndAlso A.End > start Then Result.Add(A)
            Next
            Return Result
        End Function
        ''' <summary>
        ''' Only stored in this stub: nothing here ever checks reminders. In DevExpress this
        ''' interval, in milliseconds, sets how often reminders are checked.
        ''' </summary>
        Public Property RemindersCheckInterval As Integer
        Public ReadOnly Property Resources As New Global.DevExpress.XtraScheduler.SchedulerStorageResourcesCollection(Me)
        Public Event FilterResource As Global.DevExpress.XtraScheduler.PersistentObjectCancelEventHandler

        ' Raised when an appointment or resource list changes, so the controls showing the storage repaint.
        Friend Event Changed As Global.System.EventHandler

        ' One appointment per data row, kept while the row lives so that selections survive a repaint.
        Private ReadOnly AppointmentCache As New Global.System.Collections.Generic.Dictionary(Of Object, Global.DevExpress.XtraScheduler.Appointment)

        Private Sub ListChanged(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            RaiseEvent Changed(Me, e)
        End Sub

        ' The appointments of the data source, one per row with a start and end date.
        Friend Function AppointmentList() As Global.System.Collections.Generic.List(Of Global.DevExpress.XtraScheduler.Appointment)
            Dim Result As New Global.System.Collections.Generic.List(Of Global.DevExpress.XtraScheduler.Appointment)
            Dim Seen As New Global.System.Collections.Generic.HashSet(Of Object)
            For Each Row As Object In Rows(Appointments.DataSource)
                Dim Key As Object = RowKey(Row)
                Dim A As Global.DevExpress.XtraScheduler.Appointment = Nothing
                If Not AppointmentCache.TryGetValue(Key, A) Then
                    A = New Global.DevExpress.XtraScheduler.Appointment()
                    AppointmentCache(Key) = A
                End If
                Seen.Add(Key)
                If A.Load(Me, Row) Then Result.Add(A)
            Next
            For Each Key As Object In AppointmentCache.Keys.Where(Function(K) Not Seen.Contains(K)).ToList()
                AppointmentCache.Remove(Key)
            Next
            Return Result
        End Function

        ' The resources shown: those of the data source that pass Resources.Filter and the FilterResource event.
        Friend Function ResourceList() As Global.System.Collections.Generic.List(Of Global.DevExpress.XtraScheduler.Resource)
            Dim Result As New Global.System.Collections.Generic.List(Of Global.DevExpress.XtraScheduler.Resource)
            Dim Passing As Global.System.Collections.Generic.HashSet(Of Global.System.Data.DataRow) = Nothing
            For Each R As Global.DevExpress.XtraScheduler.Resource In Resources.AllResources()
                If Not String.IsNullOrWhiteSpace(Resources.Filter) AndAlso TypeOf R.Row Is Global.System.Data.DataRowView Then
                    If Passing Is Nothing Then Passing = FilteredRows(CType(R.Row, Global.System.Data.DataRowView).Row.Table, Resources.Filter)
                    If Passing IsNot Nothing AndAlso Not Passing.Contains(CType(R.Row, Global.System.Data.DataRowView).Row) Then Continue For
                End If
                Dim E As New Global.DevExpress.XtraScheduler.PersistentObjectCancelEventArgs() With {.[Object] = R}
                RaiseEvent FilterResource(Me, E)
                If Not E.Cancel Then Result.Add(R)
            Next
            Return Result
        End Function

        ' The rows of a table that a filter expression keeps, or Nothing when the expression cannot be read.
        Private Shared Function FilteredRows(ByVal table As Global.System.Data.DataTable, ByVal filter As String) As Global.System.Collections.Generic.HashSet(Of Global.System.Data.DataRow)
            Try
                Dim Result As New Global.System.Collections.Generic.HashSet(Of Global.System.Data.DataRow)
                For Each V As Global.System.Data.DataRowView In New Global.System.Data.DataView(table, filter, "", Global.System.Data.DataViewRowState.CurrentRows)
                    Result.Add(V.Row)
                Next
                Return Result
            Catch ex As Global.System.Exception
                Return Nothing
            End Try
        End Function

        ' The colour of a label index (the Labels collection), or the window colour.
        Friend Function LabelColor(ByVal labelId As Integer) As Global.System.Drawing.Color
            If labelId >= 0 AndAlso labelId < Appointments.Labels.Count Then
                Dim L As Global.DevExpress.XtraScheduler.AppointmentLabel = TryCast(Appointments.Labels(labelId), Global.DevExpress.XtraScheduler.AppointmentLabel)
                If L IsNot Nothing Then Return L.Color
            End If
            Return Global.System.Drawing.SystemColors.Window
        End Function

        ' Adds a row for a new appointment to the appointments' data source and returns its appointment.
        Friend Function AddAppointment(ByVal source As Global.DevExpress.XtraScheduler.Appointment) As Global.DevExpress.XtraScheduler.Appointment
            Dim List As Global.System.ComponentModel.IBindingList = TryCast(Global.System.Windows.Forms.ListBindingHelper.GetList(Appointments.DataSource), Global.System.ComponentModel.IBindingList)
            If List Is Nothing OrElse Not List.AllowNew Then Return Nothing
            Dim Row As Object = List.AddNew()
            Dim A As New Global.DevExpress.XtraScheduler.Appointment()
            A.Bind(Me, Row)
            A.CopyFrom(source)
            Dim Editable As Global.System.ComponentModel.IEditableObject = TryCast(Row, Global.System.ComponentModel.IEditableObject)
            If Editable IsNot Nothing Then Editable.EndEdit()
            Dim Adding As Global.System.ComponentModel.ICancelAddNew = TryCast(List, Global.System.ComponentModel.ICancelAddNew)
            If Adding IsNot Nothing Then Adding.EndNew(List.IndexOf(Row))
            AppointmentCache(RowKey(Row)) = A
            Return A
        End Function

        ' Removes an appointment's row from the appointments' data source.
        Friend Sub DeleteAppointment(ByVal a As Global.DevExpress.XtraScheduler.Appointment)
            If a Is Nothing OrElse a.Row Is Nothing Then Return
            If TypeOf a.Row Is Global.System.Data.DataRowView Then
                CType(a.Row, Global.System.Data.DataRowView).Row.Delete()
            Else
                Dim List As Global.System.Collections.IList = TryCast(Global.System.Windows.Forms.ListBindingHelper.GetList(Appointments.DataSource), Global.System.Collections.IList)
                If List IsNot Nothing Then List.Remove(a.Row)
            End If
        End Sub

        Friend Shared Function Rows(ByVal dataSource As Object) As Global.System.Collections.IEnumerable
            If dataSource Is Nothing Then Return New Object() {}
            Dim List As Global.System.Collections.IEnumerable = TryCast(Global.System.Windows.Forms.ListBindingHelper.GetList(dataSource), Global.System.Collections.IEnumerable)
            Return If(List, New Object() {})
        End Function

        ' The object that stays the same for a row however it is listed (the DataRow behind a DataRowView).
        Friend Shared Function RowKey(ByVal row As Object) As Object
            If TypeOf row Is Global.System.Data.DataRowView Then Return CType(row, Global.System.Data.DataRowView).Row
            Return row
        End Function

        ' The raw value (DBNull included) of a field of a row, or Nothing when the row has no such field.
        Friend Shared Function RawValue(ByVal row As Object, ByVal name As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(name) Then Return Nothing
            Dim P As Global.System.ComponentModel.PropertyDescriptor = Global.System.ComponentModel.TypeDescriptor.GetProperties(row).Find(name, True)
            If P Is Nothing Then Return Nothing
            Return P.GetValue(row)
        End Function

        Friend Shared Function FieldValue(ByVal row As Object, ByVal name As String) As Object
            Dim Value As Object = RawValue(row, name)
            If TypeOf Value Is Global.System.DBNull Then Return Nothing
            Return Value
        End Function

        ' Writes a field of a row; a DataRowView's row takes it at once so the list reports the change.
        Friend Shared Sub SetFieldValue(ByVal row As Object, ByVal name As String, ByVal value As Object)
            If row Is Nothing OrElse String.IsNullOrEmpty(name) Then Return
            If value Is Nothing Then value = Global.System.DBNull.Value
            If TypeOf row Is Global.System.Data.DataRowView Then
                Dim R As Global.System.Data.DataRow = CType(row, Global.System.Data.DataRowView).Row
                If R.Table.Columns.Contains(name) AndAlso R.RowState <> Global.System.Data.DataRowState.Deleted AndAlso R.RowState <> Global.System.Data.DataRowState.Detached Then
                    If Not Object.Equals(R(name), value) Then R(name) = value
                    Return
                End If
            End If
            Dim P As Global.System.ComponentModel.PropertyDescriptor = Global.System.ComponentModel.TypeDescriptor.GetProperties(row).Find(name, True)
            If P IsNot Nothing AndAlso Not P.IsReadOnly Then P.SetValue(row, If(TypeOf value Is Global.System.DBNull, Nothing, value))
        End Sub

        ' The member a custom field name is mapped to, or the name itself.
        Friend Shared Function MappedMember(ByVal mappings As Global.System.Collections.IEnumerable, ByVal name As String) As String
            For Each M As Object In mappings
                Dim A As Global.DevExpress.XtraScheduler.AppointmentCustomFieldMapping = TryCast(M, Global.DevExpress.XtraScheduler.AppointmentCustomFieldMapping)
                If A IsNot Nothing AndAlso String.Equals(A.Name, name, Global.System.StringComparison.OrdinalIgnoreCase) Then Return A.Member
                Dim R As Global.DevExpress.XtraScheduler.ResourceCustomFieldMapping = TryCast(M, Global.DevExpress.XtraScheduler.ResourceCustomFieldMapping)
                If R IsNot Nothing AndAlso String.Equals(R.Name, name, Global.System.StringComparison.OrdinalIgnoreCase) Then Return R.Member
            Next
            Return name
        End Function

        ''' <summary>
        ''' In this stub any id that is not numeric, Nothing included, becomes -1. In DevExpress a
        ''' resource id may be any object.
        ''' </summary>
        Friend Shared Function ToId(ByVal value As Object) As Integer
            If value Is Nothing OrElse Not Global.Microsoft.VisualBasic.IsNumeric(value) Then Return -1
            Return Global.System.Convert.ToInt32(value)
        End Function
    End Class

    ' Hooks the ListChanged event of a data source's list, raising Changed when it or the data source changes.
    Friend Class DataSourceWatch
        Private _dataSource As Object
        Private _list As Global.System.ComponentModel.IBindingList

        Friend Event Changed As Global.System.EventHandler

        Friend Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                If _list IsNot Nothing Then RemoveHandler _list.ListChanged, AddressOf ListChanged
                _dataSource = value
                _list = If(value Is Nothing, Nothing, TryCast(Global.System.Windows.Forms.ListBindingHelper.GetList(value), Global.System.ComponentModel.IBindingList))
                If _list IsNot Nothing Then AddHandler _list.ListChanged, AddressOf ListChanged
                RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
            End Set
        End Property

        Private Sub ListChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.ListChangedEventArgs)
            RaiseEvent Changed(Me, e)
        End Sub

        ' Reports a change that does not come from the list (a new filter).
        Friend Sub Touch()
            RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
        End Sub
    End Class

    Public Class SchedulerStorageAppointments
        Public ReadOnly Property CustomFieldMappings As New Global.DevExpress.Utils.DXCollection(Of Object)
        Private ReadOnly Watch As New Global.DevExpress.XtraScheduler.DataSourceWatch()
        Friend Custom Event Changed As Global.System.EventHandler
            AddHandler(ByVal value As Global.System.EventHandler)
                AddHandler Watch.Changed, value
            End AddHandler
            RemoveHandler(ByVal value As Global.System.EventHandler)
                RemoveHandler Watch.Changed, value
            End RemoveHandler
            RaiseEvent(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            End RaiseEvent
        End Event
        Public Property DataSource As Object
            Get
                Return Watch.DataSource
            End Get
            Set(ByVal value As Object)
                Watch.DataSource = value
            End Set
        End Property
        Public Property DateSaving As Global.DevExpress.XtraScheduler.DateSavingType
        Public ReadOnly Property Labels As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public ReadOnly Property Mappings As New Global.DevExpress.XtraScheduler.SchedulerStorageAppointmentsMappings()
    End Class

    Public Class SchedulerStorageResourcesCollection
        Inherits Global.DevExpress.Utils.DXCollection(Of Object)
        Private ReadOnly Storage As Global.DevExpress.XtraScheduler.SchedulerStorage
        Friend Sub New(ByVal storage As Global.DevExpress.XtraScheduler.SchedulerStorage)
            Me.Storage = storage
            AddHandler Watch.Changed, AddressOf Reload
        End Sub
        Public ReadOnly Property CustomFieldMappings As New Global.DevExpress.Utils.DXCollection(Of Object)
        Private ReadOnly Watch As New Global.DevExpress.XtraScheduler.DataSourceWatch()
        Friend Custom Event Changed As Global.System.EventHandler
            AddHandler(ByVal value As Global.System.EventHandler)
                AddHandler Watch.Changed, value
            End AddHandler
            RemoveHandler(ByVal value As Global.System.EventHandler)
                RemoveHandler Watch.Changed, value
            End RemoveHandler
            RaiseEvent(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            End RaiseEvent
        End Event
        Public Property DataSource As Object
            Get
                Return Watch.DataSource
            End Get
            Set(ByVal value As Object)
                Watch.DataSource = value
            End Set
        End Property
        Private _filter As String = ""
        ' A filter expression over the resources' rows (as a DataView's RowFilter).
        Public Property Filter As String
            Get
                Return _filter
            End Get
            Set(ByVal value As String)
                _filter = If(value, "")
                Watch.Touch()
            End Set
        End Property
        ' The resource of an id; an empty resource (no row, no custom field values) when there is none.
        Public Function GetResourceById(ByVal id As Object) As Global.DevExpress.XtraScheduler.Resource
            Dim Key As Integer = Global.DevExpress.XtraScheduler.SchedulerStorage.ToId(id)
            For Each R As Global.DevExpress.XtraScheduler.Resource In AllResources()
                If R.Id = Key Then Return R
            Next
            ' In this stub an unknown id gives a new resource carrying that id (or -1). DevExpress
            ' returns its predefined empty resource instead.
            Return New Global.DevExpress.XtraScheduler.Resource() With {.Id = Key}
        End Function
        Public ReadOnly Property Mappings As New Global.DevExpress.XtraScheduler.SchedulerStorageResourcesCollectionMappings()

        ' Fills the collection with a resource per row of the data source, keeping the objects of rows already seen.
        Private Sub Reload(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim Known As New Global.System.Collections.Generic.Dictionary(Of Object, Global.DevExpress.XtraScheduler.Resource)
            For Each R As Global.DevExpress.XtraScheduler.Resource In Me.OfType(Of Global.DevExpress.XtraScheduler.Resource)()
                If R.Row IsNot Nothing Then Known(Global.DevExpress.XtraScheduler.SchedulerStorage.RowKey(R.Row)) = R
            Next
            Dim Fresh As New Global.System.Collections.Generic.List(Of Global.DevExpress.XtraScheduler.Resource)
            For Each Row As Object In Global.DevExpress.XtraScheduler.SchedulerStorage.Rows(DataSource)
                Dim R As Global.DevExpress.XtraScheduler.Resource = Nothing
                If Not Known.TryGetValue(Global.DevExpress.XtraScheduler.SchedulerStorage.RowKey(Row), R) Then R = New Global.DevExpress.XtraScheduler.Resource()
                R.Load(Me, Row)
                Fresh.Add(R)
            Next
            Items.Clear()
            For Each R As Global.DevExpress.XtraScheduler.Resource In Fresh
                Items.Add(R)
            Next
        End Sub

        Friend Function AllResources() As Global.System.Collections.Generic.List(Of Global.DevExpress.XtraScheduler.Resource)
            Return Me.OfType(Of Global.DevExpress.XtraScheduler.Resource)().ToList()
        End Function
    End Class

    Public Class SchedulerStorageAppointmentsMappings
        Public Property AllDay As String = ""
        Public Property Description As String = ""
        Public Property [End] As String = ""
        Public Property Label As String = ""
        Public Property Location As String = ""
        Public Property RecurrenceInfo As String = ""
        Public Property ReminderInfo As String = ""
        Public Property ResourceId As String = ""
        Public Property Start As String = ""
        Public Property Status As String = ""
        Public Property Subject As String = ""
        Public Property [Type] As String = ""
    End Class

    Public Class SchedulerStorageResourcesCollectionMappings
        Public Property Caption As String = ""
        Public Property Id As String = ""
    End Class

End Namespace
