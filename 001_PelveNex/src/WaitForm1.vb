''' <summary>
''' The "please wait" form General.ShowPleaseWait hands to the SplashScreenManager; the text
''' under the caption is the one passed to SetWaitFormDescription.
''' </summary>
Public Class WaitForm1

    Public Sub SetCaption(ByVal caption As String)
        lblCaption.Text = caption
    End Sub

    Public Sub SetDescription(ByVal description As String)
        lblDescription.Text = description
    End Sub

End Class
