' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler

    Public Class Appointment

        Public Sub New()
        End Sub

        Public Function CustomFields(ParamArray args As Object()) As Integer
            Return Nothing
        End Function
        Public Property Duration As Global.System.TimeSpan
        Public Property [End] As Date
        Public Function GetValue(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property ResourceId As Integer
        Public Property Start As Date
        Public Property Subject As Object
        ' Read from the storage's AllDay and Label mappings for drawing.
        Friend Property AllDay As Boolean
        Friend Property LabelId As Integer
    End Class

End Namespace
