' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Controls), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Controls

    Public Class BaseContainerValidateEditorEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property ErrorText As String = ""
        ''' <summary>
        ''' Starts False in this stub, unlike the library, where Valid starts True and a handler
        ''' sets it to False to reject the value.
        ''' </summary>
        Public Property Valid As Boolean
        Public Property Value As Object
    End Class

    Public Class ButtonPressedEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Sub New(ByVal button As Global.DevExpress.XtraEditors.Controls.EditorButton)
            Me.Button = button
        End Sub

        Public Property Button As Global.DevExpress.XtraEditors.Controls.EditorButton
    End Class

    Public Class ChangingEventArgs
        Inherits Global.System.ComponentModel.CancelEventArgs

        Public Sub New()
        End Sub

        Public Sub New(ByVal oldValue As Object, ByVal newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub

        Public Property NewValue As Object
        Public Property OldValue As Object
    End Class

    Public Class CustomDisplayTextEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property DisplayText As String = ""
        Public Property Value As Object
    End Class

    Public Class InvalidValueExceptionEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property ErrorText As String = ""
    End Class

    Public Class ItemCheckEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Sub New(ByVal index As Integer, ByVal state As Global.System.Windows.Forms.CheckState)
            Me.Index = index
            Me.State = state
        End Sub

        Public Property Index As Integer
        ' The state the item now has.
        Public Property State As Global.System.Windows.Forms.CheckState

    End Class

    Public Class OpenLinkEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Sub New(ByVal editValue As Object)
            Me.EditValue = editValue
        End Sub

        ' Set by a handler that has opened the link itself.
        Public Property Handled As Boolean

        Public Property EditValue As Object
    End Class

    Public Class SpinEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Handled As Boolean
    End Class

    Public Delegate Sub BaseContainerValidateEditorEventHandler(ByVal sender As Object, ByVal e As BaseContainerValidateEditorEventArgs)

    Public Delegate Sub ButtonPressedEventHandler(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)

    Public Delegate Sub ChangingEventHandler(ByVal sender As Object, ByVal e As ChangingEventArgs)

    Public Delegate Sub CustomDisplayTextEventHandler(ByVal sender As Object, ByVal e As CustomDisplayTextEventArgs)

    Public Delegate Sub InvalidValueExceptionEventHandler(ByVal sender As Object, ByVal e As InvalidValueExceptionEventArgs)

    Public Delegate Sub ItemCheckEventHandler(ByVal sender As Object, ByVal e As ItemCheckEventArgs)

    Public Delegate Sub OpenLinkEventHandler(ByVal sender As Object, ByVal e As OpenLinkEventArgs)

End Namespace
