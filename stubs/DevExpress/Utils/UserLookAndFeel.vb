' Stand-in for the DevExpress WinForms suite (DevExpress.LookAndFeel), built on System.Windows.Forms.
' The skin and style a control (or, as Default, the whole program) is drawn with. The stand-in keeps the
' values; drawing stays plain WinForms.

Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel

        Public Sub New()
        End Sub

        ' The look-and-feel of controls that use the default one (DefaultLookAndFeel sets this one).
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel() With {.SkinName = "DevExpress Style"}

        Private _skinName As String = ""
        Public Property SkinName As String
            Get
                Return _skinName
            End Get
            Set(ByVal value As String)
                If _skinName = value Then Return
                _skinName = value
                RaiseEvent StyleChanged(Me, Global.System.EventArgs.Empty)
            End Set
        End Property
        Public Property Style As Global.DevExpress.LookAndFeel.LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Event StyleChanged As Global.System.EventHandler
    End Class

End Namespace
