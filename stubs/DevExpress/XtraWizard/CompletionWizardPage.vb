' Stand-in for the DevExpress WinForms suite (DevExpress.XtraWizard), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraWizard

    Public Class CompletionWizardPage
        Inherits Global.DevExpress.XtraWizard.BaseWizardPage

        Public Sub New()
        End Sub

        Public Property AllowBack As Boolean = True
        Public Property AllowCancel As Boolean = True
        Public Property AllowNext As Boolean = True
    End Class

End Namespace
