' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Alerter), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Alerter

    Public Class AlertControl
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property AllowHtmlText As Boolean = True
        Public ReadOnly Property AppearanceText As New Global.DevExpress.Utils.AppearanceObject()
        Public Property AutoFormDelay As Integer
        Public Function Show(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Event AlertClick As Global.DevExpress.XtraBars.Alerter.AlertClickEventHandler
    End Class

End Namespace
