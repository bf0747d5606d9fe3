' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use. A resource stands for one row of the
' storage's resources data source, read through the Id and Caption mappings; its custom fields come from the same row.

Namespace DevExpress.XtraScheduler

    Public Class Resource

        Public Sub New()
            CustomFields = New CustomFieldCollection(Me)
        End Sub

        ' The values of the custom fields (the Resources' CustomFieldMappings) by name; Nothing for a resource without row.
        Public ReadOnly Property CustomFields As CustomFieldCollection
        Public Property Id As Integer
        Public Property Caption As String = ""

        Private _owner As SchedulerStorageResourcesCollection
        Friend Property Row As Object

        Friend Sub Load(ByVal owner As SchedulerStorageResourcesCollection, ByVal row As Object)
            _owner = owner
            Me.Row = row
            Id = SchedulerStorage.ToId(SchedulerStorage.FieldValue(row, owner.Mappings.Id))
            Caption = Convert.ToString(SchedulerStorage.FieldValue(row, owner.Mappings.Caption))
        End Sub

        ' The raw value of a field (a custom field name or a column) of the resource's row.
        Friend Function FieldValue(ByVal name As String) As Object
            If Row Is Nothing OrElse _owner Is Nothing Then Return Nothing
            Return SchedulerStorage.RawValue(Row, SchedulerStorage.MappedMember(_owner.CustomFieldMappings, name))
        End Function

        Public Class CustomFieldCollection
            Private ReadOnly Owner As Resource
            Friend Sub New(ByVal owner As Resource)
                Me.Owner = owner
            End Sub
            Default Public ReadOnly Property Item(ByVal name As String) As Object
                Get
                    Return Owner.FieldValue(name)
                End Get
            End Property
        End Class
    End Class

End Namespace
