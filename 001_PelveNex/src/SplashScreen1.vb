''' <summary>
''' The start-up splash frmCylavio hands to its SplashScreenManager; it is shown while the main
''' window loads. The stand-in declares no splash-screen base type, so this is a plain borderless
''' XtraForm.
''' </summary>
Public Class SplashScreen1

End Class
