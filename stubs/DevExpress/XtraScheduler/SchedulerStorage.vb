' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use. The storage reads its appointments and
' resources from their data sources through the mappings and tells the controls showing it when those lists change.

Namespace DevExpress.XtraScheduler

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
        Public Function GetAppointments(ParamArray args As Object()) As Global.DevExpress.XtraScheduler.AppointmentBaseCollection
            Return Nothing
        End Function
        Public Property RemindersCheckInterval As Integer
        Public ReadOnly Property Resources As New Global.DevExpress.XtraScheduler.SchedulerStorageResourcesCollection()
        Public Event FilterResource As Global.DevExpress.XtraScheduler.PersistentObjectCancelEventHandler

        ' Raised when an appointment or resource list changes, so the controls showing the storage repaint.
        Friend Event Changed As Global.System.EventHandler

        Private Sub ListChanged(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            RaiseEvent Changed(Me, e)
        End Sub

        ' The appointments of the data source, one per row with a start and end date.
        Friend Function AppointmentList() As Global.System.Collections.Generic.List(Of Global.DevExpress.XtraScheduler.Appointment)
            Dim Result As New Global.System.Collections.Generic.List(Of Global.DevExpress.XtraScheduler.Appointment)
            Dim M As Global.DevExpress.XtraScheduler.SchedulerStorageAppointmentsMappings = Appointments.Mappings
            For Each Row As Object In Rows(Appointments.DataSource)
                Dim StartValue As Object = FieldValue(Row, M.Start)
                Dim EndValue As Object = FieldValue(Row, M.End)
                If Not TypeOf StartValue Is Date OrElse Not TypeOf EndValue Is Date Then Continue For
                Dim A As New Global.DevExpress.XtraScheduler.Appointment()
                A.Start = CDate(StartValue)
                A.End = CDate(EndValue)
                A.Duration = A.End - A.Start
                A.Subject = FieldValue(Row, M.Subject)
                A.ResourceId = ToId(FieldValue(Row, M.ResourceId))
                A.AllDay = Object.Equals(FieldValue(Row, M.AllDay), True)
                Dim LabelValue As Object = FieldValue(Row, M.Label)
                If LabelValue IsNot Nothing AndAlso Global.Microsoft.VisualBasic.IsNumeric(LabelValue) Then A.LabelId = Global.System.Convert.ToInt32(LabelValue)
                Result.Add(A)
            Next
            Return Result
        End Function

        ' The resources of the data source in its order.
        Friend Function ResourceList() As Global.System.Collections.Generic.List(Of Global.DevExpress.XtraScheduler.Resource)
            Dim Result As New Global.System.Collections.Generic.List(Of Global.DevExpress.XtraScheduler.Resource)
            For Each Row As Object In Rows(Resources.DataSource)
                Dim R As New Global.DevExpress.XtraScheduler.Resource()
                R.Id = ToId(FieldValue(Row, Resources.Mappings.Id))
                Dim CaptionValue As Object = FieldValue(Row, Resources.Mappings.Caption)
                R.Caption = If(CaptionValue Is Nothing, "", CaptionValue.ToString())
                Result.Add(R)
            Next
            Return Result
        End Function

        ' The colour of a label index (the Labels collection), or the window colour.
        Friend Function LabelColor(ByVal labelId As Integer) As Global.System.Drawing.Color
            If labelId >= 0 AndAlso labelId < Appointments.Labels.Count Then
                Dim L As Global.DevExpress.XtraScheduler.AppointmentLabel = TryCast(Appointments.Labels(labelId), Global.DevExpress.XtraScheduler.AppointmentLabel)
                If L IsNot Nothing Then Return L.Color
            End If
            Return Global.System.Drawing.SystemColors.Window
        End Function

        Private Shared Function Rows(ByVal dataSource As Object) As Global.System.Collections.IEnumerable
            If dataSource Is Nothing Then Return New Object() {}
            Dim List As Global.System.Collections.IEnumerable = TryCast(Global.System.Windows.Forms.ListBindingHelper.GetList(dataSource), Global.System.Collections.IEnumerable)
            Return If(List, New Object() {})
        End Function

        Private Shared Function FieldValue(ByVal row As Object, ByVal name As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(name) Then Return Nothing
            Dim P As Global.System.ComponentModel.PropertyDescriptor = Global.System.ComponentModel.TypeDescriptor.GetProperties(row).Find(name, True)
            If P Is Nothing Then Return Nothing
            Dim Value As Object = P.GetValue(row)
            If TypeOf Value Is Global.System.DBNull Then Return Nothing
            Return Value
        End Function

        Private Shared Function ToId(ByVal value As Object) As Integer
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
        Public Property Filter As String = ""
        Public Function GetResourceById(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public ReadOnly Property Mappings As New Global.DevExpress.XtraScheduler.SchedulerStorageResourcesCollectionMappings()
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
