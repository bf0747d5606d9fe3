' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Utils

    Public Class DefaultToolTipController
        Inherits Global.DevExpress.Utils.ToolTipController

        Public Sub New()
        End Sub

        Public ReadOnly Property DefaultController As New Global.DevExpress.Utils.DefaultToolTipControllerDefaultController()
        Public Function SetAllowHtmlText(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function SetTitle(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function SetToolTip(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function SetToolTipIconType(ParamArray args As Object()) As Object
            Return Nothing
        End Function
    End Class

    Public Class DefaultToolTipControllerDefaultController
        Public Property AllowHtmlText As Boolean = True
        Public Property AutoPopDelay As Integer
        Public Property Rounded As Boolean
    End Class

End Namespace
