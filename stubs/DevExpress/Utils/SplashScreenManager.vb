' Stand-in for the DevExpress WinForms suite (DevExpress.XtraSplashScreen), built on System.Windows.Forms.
' Declarations only; showing the wait form comes with the core work package.

Namespace DevExpress.XtraSplashScreen

    Public Class SplashScreenManager
        Inherits Global.System.ComponentModel.Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal parentForm As Global.System.Windows.Forms.Form, ByVal splashFormType As Global.System.Type, ByVal useFadeIn As Boolean, ByVal useFadeOut As Boolean)
            Me.ParentForm = parentForm
            Me.SplashFormType = splashFormType
        End Sub

        Public Property ParentForm As Global.System.Windows.Forms.Form
        Public Property SplashFormType As Global.System.Type

        Public Shared Property [Default] As SplashScreenManager

        Public Shared Sub ShowForm(ByVal parentForm As Global.System.Windows.Forms.Form, ByVal splashFormType As Global.System.Type, ByVal useFadeIn As Boolean, ByVal useFadeOut As Boolean, ByVal throwExceptionIfAlreadyOpened As Boolean)
            [Default] = New SplashScreenManager(parentForm, splashFormType, useFadeIn, useFadeOut)
        End Sub

        Public Shared Sub CloseForm(ByVal throwExceptionIfAlreadyClosed As Boolean)
            [Default] = Nothing
        End Sub

        Public Sub SetWaitFormDescription(ByVal description As String)
        End Sub

    End Class

End Namespace
