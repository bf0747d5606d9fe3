' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraScheduler

    Public Class AppointmentConflictEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Conflicts As Global.DevExpress.XtraScheduler.AppointmentBaseCollection = New Global.DevExpress.XtraScheduler.AppointmentBaseCollection()
    End Class

    Public Class AppointmentDisplayTextEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Friend Sub New(ByVal appointment As Global.DevExpress.XtraScheduler.Appointment, ByVal text As String)
            Me.Appointment = appointment
            Me.Text = text
        End Sub

        ' The appointment and the text its bar shows (its subject unless the handler sets another).
        Public Property Appointment As Global.DevExpress.XtraScheduler.Appointment
        Public Property Text As String
    End Class

    Public Class AppointmentDragEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property EditedAppointment As Global.DevExpress.XtraScheduler.Appointment
        Public Property Handled As Boolean
        Public Property SourceAppointment As Global.DevExpress.XtraScheduler.Appointment
    End Class

    Public Class AppointmentImagesEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Appointment As Global.DevExpress.XtraScheduler.Appointment
        Public ReadOnly Property ImageInfoList As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraScheduler.Drawing.AppointmentImageInfo)
    End Class

    Public Class AppointmentOperationEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Allow As Boolean = True
    End Class

    Public Class AppointmentViewInfoCustomizingEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property ViewInfo As Global.DevExpress.XtraScheduler.Drawing.AppointmentViewInfo
    End Class

    Public Class CustomDrawObjectEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Bounds As Global.System.Drawing.Rectangle
        Public ReadOnly Property Cache As New Global.DevExpress.XtraScheduler.CustomDrawObjectEventArgsCache()
        ' Draws the object the way the control does when no handler draws it.
        Public Sub DrawDefault()
            ' Does nothing when the control set no DefaultDraw, as with arguments made by the
            ' public constructor; DevExpress's DrawDefault paints the object's default look.
            If DefaultDraw IsNot Nothing Then DefaultDraw.Invoke()
        End Sub
        Friend Property DefaultDraw As Global.System.Action
        Public Property Handled As Boolean
        Public Property ObjectInfo As Object
    End Class

    ''' <summary>
    ''' Holds only a Graphics here, whereas DevExpress's Cache is a GraphicsCache that also offers
    ''' drawing methods.
    ''' </summary>
    Public Class CustomDrawObjectEventArgsCache
        Public Property Graphics As Global.System.Drawing.Graphics
    End Class

    Public Class PersistentObjectCancelEventArgs
        Inherits Global.System.ComponentModel.CancelEventArgs

        Public Sub New()
        End Sub

        Public Property [Object] As Object
    End Class

    Public Class PopupMenuShowingEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public ReadOnly Property Menu As New Global.DevExpress.XtraScheduler.PopupMenuShowingEventArgsMenu()
    End Class

    ' The menu about to show: the appointment menu (Id 20) or the cell menu (Id 0), with its items.
    Public Class PopupMenuShowingEventArgsMenu
        ''' <summary>
        ''' An Integer in this stub; in DevExpress the popup menu's Id is a SchedulerMenuItemId
        ''' value.
        ''' </summary>
        Public Property Id As Integer
        Public ReadOnly Property Items As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public Sub RemoveMenuItem(ByVal id As Global.DevExpress.XtraScheduler.SchedulerMenuItemId)
            For Each Item As Global.DevExpress.XtraScheduler.SchedulerMenuItem In Items.OfType(Of Global.DevExpress.XtraScheduler.SchedulerMenuItem)().ToList()
                If Item.Id.HasValue AndAlso Item.Id.Value = id Then Items.Remove(Item)
            Next
        End Sub
    End Class

    Public Delegate Sub AppointmentConflictEventHandler(ByVal sender As Object, ByVal e As AppointmentConflictEventArgs)

    Public Delegate Sub AppointmentDisplayTextEventHandler(ByVal sender As Object, ByVal e As AppointmentDisplayTextEventArgs)

    Public Delegate Sub AppointmentDragEventHandler(ByVal sender As Object, ByVal e As AppointmentDragEventArgs)

    Public Delegate Sub AppointmentImagesEventHandler(ByVal sender As Object, ByVal e As AppointmentImagesEventArgs)

    Public Delegate Sub AppointmentOperationEventHandler(ByVal sender As Object, ByVal e As AppointmentOperationEventArgs)

    Public Delegate Sub AppointmentViewInfoCustomizingEventHandler(ByVal sender As Object, ByVal e As AppointmentViewInfoCustomizingEventArgs)

    Public Delegate Sub CustomDrawObjectEventHandler(ByVal sender As Object, ByVal e As CustomDrawObjectEventArgs)

    Public Delegate Sub PersistentObjectCancelEventHandler(ByVal sender As Object, ByVal e As PersistentObjectCancelEventArgs)

    Public Delegate Sub PopupMenuShowingEventHandler(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs)

End Namespace
