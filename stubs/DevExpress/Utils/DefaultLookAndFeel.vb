' Stand-in for the DevExpress WinForms suite (DevExpress.LookAndFeel), built on System.Windows.Forms.
' The component that sets the program-wide look-and-feel: its LookAndFeel is UserLookAndFeel.Default.

Namespace DevExpress.LookAndFeel

    Public Class DefaultLookAndFeel
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property LookAndFeel As Global.DevExpress.LookAndFeel.UserLookAndFeel
            Get
                Return Global.DevExpress.LookAndFeel.UserLookAndFeel.Default
            End Get
        End Property
    End Class

End Namespace
