' Stand-in for the DevExpress WinForms suite (DevExpress.XtraTab), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraTab

    Public Class TabPageChangedEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Page As Global.DevExpress.XtraTab.XtraTabPage
        Public Property PrevPage As Global.DevExpress.XtraTab.XtraTabPage
    End Class

    Public Class TabPageChangingEventArgs
        Inherits Global.System.ComponentModel.CancelEventArgs

        Public Sub New()
        End Sub

        Public Property Page As Global.DevExpress.XtraTab.XtraTabPage
        Public Property PrevPage As Global.DevExpress.XtraTab.XtraTabPage
    End Class

    ''' <summary>
    ''' Carries no page in this stub, while the DevExpress TabPageEventArgs reports the page in a
    ''' Page property.
    ''' </summary>
    Public Class TabPageEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

    End Class

    Public Delegate Sub TabPageChangedEventHandler(ByVal sender As Object, ByVal e As TabPageChangedEventArgs)

    Public Delegate Sub TabPageChangingEventHandler(ByVal sender As Object, ByVal e As TabPageChangingEventArgs)

    Public Delegate Sub TabPageEventHandler(ByVal sender As Object, ByVal e As TabPageEventArgs)

End Namespace
