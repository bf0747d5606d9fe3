' Stand-in for the DevExpress WinForms suite (DevExpress.XtraWizard), built on System.Windows.Forms.
' An inner page of a wizard; DescriptionText shows under its title.

Namespace DevExpress.XtraWizard

    Public Class WizardPage
        Inherits Global.DevExpress.XtraWizard.BaseWizardPage

        Private _descriptionText As String = ""

        Public Sub New()
        End Sub

        Public Property DescriptionText As String
            Get
                Return _descriptionText
            End Get
            Set(ByVal value As String)
                _descriptionText = If(value, "")
                Changed()
            End Set
        End Property

        Friend Overrides ReadOnly Property HeaderDescription As String
            Get
                Return _descriptionText
            End Get
        End Property
    End Class

End Namespace
