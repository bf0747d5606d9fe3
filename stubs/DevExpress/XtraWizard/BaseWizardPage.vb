' Stand-in for the DevExpress WinForms suite (DevExpress.XtraWizard), built on System.Windows.Forms.
' A page of a WizardControl; AllowBack/AllowNext/AllowCancel enable the wizard's buttons while it is shown.

Namespace DevExpress.XtraWizard

    Public Class BaseWizardPage
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _allowBack As Boolean = True
        Private _allowNext As Boolean = True
        Private _allowCancel As Boolean = True

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property AllowBack As Boolean
            Get
                Return _allowBack
            End Get
            Set(ByVal value As Boolean)
                _allowBack = value
                Changed()
            End Set
        End Property

        Public Property AllowNext As Boolean
            Get
                Return _allowNext
            End Get
            Set(ByVal value As Boolean)
                _allowNext = value
                Changed()
            End Set
        End Property

        Public Property AllowCancel As Boolean
            Get
                Return _allowCancel
            End Get
            Set(ByVal value As Boolean)
                _allowCancel = value
                Changed()
            End Set
        End Property

        ' The text shown under the page title in the wizard's header.
        Friend Overridable ReadOnly Property HeaderDescription As String
            Get
                Return ""
            End Get
        End Property

        Protected Sub Changed()
            Dim wizard = TryCast(Parent, WizardControl)
            If wizard IsNot Nothing Then wizard.UpdateChrome()
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As Global.System.EventArgs)
            MyBase.OnTextChanged(e)
            Changed()
        End Sub
    End Class

End Namespace
