' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.DXErrorProvider), built on System.Windows.Forms.
' Shows error texts next to controls through a WinForms ErrorProvider (an empty text clears the error).

Namespace DevExpress.XtraEditors.DXErrorProvider

    Public Class DXErrorProvider
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Private ReadOnly _provider As New Global.System.Windows.Forms.ErrorProvider() With {.BlinkStyle = Global.System.Windows.Forms.ErrorBlinkStyle.NeverBlink}
        Private _container As Object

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

        ''' <summary>
        ''' Typed Object in this stub, unlike the library, whose property takes a ContainerControl;
        ''' any other value is kept here but never reaches the inner ErrorProvider.
        ''' </summary>
        Public Property ContainerControl As Object
            Get
                Return _container
            End Get
            Set(ByVal value As Object)
                _container = value
                Dim cc = TryCast(value, Global.System.Windows.Forms.ContainerControl)
                If cc IsNot Nothing Then _provider.ContainerControl = cc
            End Set
        End Property

        Public Sub SetError(ByVal control As Global.System.Windows.Forms.Control, ByVal errorText As String)
            If control Is Nothing Then Return
            _provider.SetError(control, If(errorText, ""))
        End Sub

        Public Sub SetIconAlignment(ByVal control As Global.System.Windows.Forms.Control, ByVal alignment As Global.System.Windows.Forms.ErrorIconAlignment)
            _provider.SetIconAlignment(control, alignment)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then _provider.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
