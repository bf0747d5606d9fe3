' Stand-in for the DevExpress WinForms suite (DevExpress.XtraSplashScreen), built on System.Windows.Forms.
' Shows a wait (or splash) form over the program while it works and closes it again. The form is shown
' modeless on the calling thread and painted at once, since the caller goes on working without
' returning to the message loop.

Namespace DevExpress.XtraSplashScreen

    Public Class SplashScreenManager
        Inherits Global.System.ComponentModel.Component

        Private _form As Global.System.Windows.Forms.Form

        Public Sub New()
        End Sub
        Public Sub New(ByVal parentForm As Global.System.Windows.Forms.Form, ByVal splashFormType As Global.System.Type, ByVal useFadeIn As Boolean, ByVal useFadeOut As Boolean)
            Me.ParentForm = parentForm
            Me.SplashFormType = splashFormType
        End Sub
        Public Property ParentForm As Global.System.Windows.Forms.Form
        Public Property SplashFormType As Global.System.Type

        ' The manager of the form now shown (Nothing when none is).
        Public Shared Property [Default] As SplashScreenManager

        Public Shared Sub ShowForm(ByVal parentForm As Global.System.Windows.Forms.Form, ByVal splashFormType As Global.System.Type, ByVal useFadeIn As Boolean, ByVal useFadeOut As Boolean, ByVal throwExceptionIfAlreadyOpened As Boolean)
            If [Default] IsNot Nothing AndAlso [Default]._form IsNot Nothing Then
                If throwExceptionIfAlreadyOpened Then Throw New Global.System.InvalidOperationException("The splash form has already been shown.")
                Return
            End If
            Dim manager As New SplashScreenManager(parentForm, splashFormType, useFadeIn, useFadeOut)
            manager.Show()
            [Default] = manager
        End Sub

        Public Shared Sub CloseForm(ByVal throwExceptionIfAlreadyClosed As Boolean)
            If [Default] Is Nothing OrElse [Default]._form Is Nothing Then
                If throwExceptionIfAlreadyClosed Then Throw New Global.System.InvalidOperationException("The splash form has already been closed.")
                Return
            End If
            [Default].Hide()
            [Default] = Nothing
        End Sub

        Private Sub Show()
            _form = CType(Global.System.Activator.CreateInstance(SplashFormType), Global.System.Windows.Forms.Form)
            _form.ShowInTaskbar = False
            _form.TopMost = True
            Dim owner = ParentForm
            If owner IsNot Nothing AndAlso owner.Visible AndAlso owner.WindowState <> Global.System.Windows.Forms.FormWindowState.Minimized Then
                _form.StartPosition = Global.System.Windows.Forms.FormStartPosition.Manual
                _form.Location = New Global.System.Drawing.Point(owner.Left + (owner.Width - _form.Width) \ 2, owner.Top + (owner.Height - _form.Height) \ 2)
            Else
                _form.StartPosition = Global.System.Windows.Forms.FormStartPosition.CenterScreen
            End If
            _form.Show()
            _form.Refresh()
        End Sub

        Private Sub Hide()
            _form.Close()
            _form.Dispose()
            _form = Nothing
        End Sub

        ' Passes the text to the wait form's SetDescription (the project's wait form declares it).
        Public Sub SetWaitFormDescription(ByVal description As String)
            SendToForm("SetDescription", description)
        End Sub

        Private Sub SendToForm(ByVal method As String, ByVal text As String)
            If _form Is Nothing Then Return
            Dim m = _form.GetType().GetMethod(method, New Global.System.Type() {GetType(String)})
            If m Is Nothing Then Return
            m.Invoke(_form, New Object() {text})
            _form.Refresh()
        End Sub
    End Class

End Namespace
