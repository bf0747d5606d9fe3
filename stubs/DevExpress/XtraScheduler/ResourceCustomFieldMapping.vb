' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler

    Public Class ResourceCustomFieldMapping

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal member As String, ByVal valueType As Global.DevExpress.XtraScheduler.FieldValueType)
            Me.Name = name
            Me.Member = member
            Me.ValueType = valueType
        End Sub

        Public Property Name As String
        Public Property Member As String
        Public Property ValueType As Global.DevExpress.XtraScheduler.FieldValueType

    End Class

End Namespace
