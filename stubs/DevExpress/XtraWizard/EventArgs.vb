' Stand-in for the DevExpress WinForms suite (DevExpress.XtraWizard), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraWizard

    Public Class WizardCommandButtonClickEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Handled As Boolean
        Public Property Page As Global.DevExpress.XtraWizard.BaseWizardPage
    End Class

    Public Class WizardPageChangedEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Page As Global.DevExpress.XtraWizard.BaseWizardPage
    End Class

    ''' <summary>
    ''' Has no Cancel property, unlike DevExpress, so a handler here stops a move only by setting
    ''' Page to Nothing.
    ''' </summary>
    Public Class WizardPageChangingEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Direction As Global.DevExpress.XtraWizard.Direction
        Public Property Page As Global.DevExpress.XtraWizard.BaseWizardPage
        Public Property PrevPage As Global.DevExpress.XtraWizard.BaseWizardPage
    End Class

    Public Delegate Sub WizardCommandButtonClickEventHandler(ByVal sender As Object, ByVal e As WizardCommandButtonClickEventArgs)

    Public Delegate Sub WizardPageChangedEventHandler(ByVal sender As Object, ByVal e As WizardPageChangedEventArgs)

    Public Delegate Sub WizardPageChangingEventHandler(ByVal sender As Object, ByVal e As WizardPageChangingEventArgs)

End Namespace
