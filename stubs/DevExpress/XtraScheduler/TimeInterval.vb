' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler

    Public Class TimeInterval

        Public Sub New()
        End Sub

        Public Sub New(ByVal start As Date, ByVal [end] As Date)
            Me.Start = start
            Me.End = [end]
        End Sub

        Public Property Start As Date
        Public Property [End] As Date

        Public Function IntersectsWith(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function IntersectsWithExcludingBounds(ParamArray args As Object()) As Object
            Return Nothing
        End Function
    End Class

End Namespace
