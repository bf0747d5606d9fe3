' Stand-in for the DevExpress WinForms suite (DevExpress.XtraWizard), built on System.Windows.Forms.
' The first page of a wizard; IntroductionText shows under its title.

Namespace DevExpress.XtraWizard

    Public Class WelcomeWizardPage
        Inherits Global.DevExpress.XtraWizard.BaseWizardPage

        Private _introductionText As String = ""

        Public Sub New()
        End Sub

        Public Property IntroductionText As String
            Get
                Return _introductionText
            End Get
            Set(ByVal value As String)
                _introductionText = If(value, "")
                Changed()
            End Set
        End Property

        Friend Overrides ReadOnly Property HeaderDescription As String
            Get
                Return _introductionText
            End Get
        End Property
    End Class

End Namespace
