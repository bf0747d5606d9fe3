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

        ''' <summary>
        ''' Whether the two intervals share a moment, their bounds included.
        ''' </summary>
        Public Function IntersectsWith(ByVal interval As TimeInterval) As Boolean
            Return Start <= interval.End AndAlso interval.Start <= [End]
        End Function

        ''' <summary>
        ''' Whether the two intervals overlap beyond their bounds (touching ones don't).
        ''' </summary>
        Public Function IntersectsWithExcludingBounds(ByVal interval As TimeInterval) As Boolean
            Return Start < interval.End AndAlso interval.Start < [End]
        End Function
    End Class

End Namespace
