' Stand-in for the DevExpress WinForms suite (DevExpress.XtraWaitForm), built on System.Windows.Forms.
' The base of a "please wait" form that SplashScreenManager shows; the derived form declares
' SetCaption/SetDescription, which the manager calls by name.

Namespace DevExpress.XtraWaitForm

    Public Class WaitForm
        Inherits Global.DevExpress.XtraEditors.XtraForm

        Public Sub New()
        End Sub

    End Class

End Namespace
