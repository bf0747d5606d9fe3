' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler

    Public Class SchedulerStorage
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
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
    End Class

    Public Class SchedulerStorageAppointments
        Public ReadOnly Property CustomFieldMappings As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public Property DataSource As Object
        Public Property DateSaving As Global.DevExpress.XtraScheduler.DateSavingType
        Public ReadOnly Property Labels As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public ReadOnly Property Mappings As New Global.DevExpress.XtraScheduler.SchedulerStorageAppointmentsMappings()
    End Class

    Public Class SchedulerStorageResourcesCollection
        Inherits Global.DevExpress.Utils.DXCollection(Of Object)
        Public ReadOnly Property CustomFieldMappings As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public Property DataSource As Object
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
