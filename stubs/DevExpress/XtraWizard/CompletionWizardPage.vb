' Stand-in for the DevExpress WinForms suite (DevExpress.XtraWizard), built on System.Windows.Forms.
' The last page of a wizard: its Next button reads Finish.

Namespace DevExpress.XtraWizard

    Public Class CompletionWizardPage
        Inherits Global.DevExpress.XtraWizard.BaseWizardPage

        Public Sub New()
        End Sub

    End Class

End Namespace
