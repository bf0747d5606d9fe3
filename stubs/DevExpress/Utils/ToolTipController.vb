' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Utils

    Public Class ToolTipController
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

        Public Property ActiveObject As Object
        Public Property AllowHtmlText As Boolean = True
        Public Property AutoPopDelay As Integer
        Public Property CloseOnClick As Global.DevExpress.Utils.DefaultBoolean
        Public Property Rounded As Boolean
        Public Property ShowBeak As Boolean
        Public Property ToolTipType As Global.DevExpress.Utils.ToolTipType
        ''' <summary>
        ''' Never raised in this stub, which shows no tool tips, whereas DevExpress raises it before
        ''' each tip appears.
        ''' </summary>
        Public Event BeforeShow As Global.DevExpress.Utils.ToolTipControllerShowEventHandler
    End Class

End Namespace
