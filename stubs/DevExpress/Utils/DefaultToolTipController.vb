' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Gives controls a tool tip (title and text) through a plain WinForms ToolTip.

Namespace DevExpress.Utils

    Public Class DefaultToolTipController
        Inherits Global.DevExpress.Utils.ToolTipController

        Private ReadOnly _tip As New Global.System.Windows.Forms.ToolTip()
        Private ReadOnly _titles As New Global.System.Collections.Generic.Dictionary(Of Global.System.Windows.Forms.Control, String)
        Private ReadOnly _texts As New Global.System.Collections.Generic.Dictionary(Of Global.System.Windows.Forms.Control, String)

        Public Sub New()
            AddHandler _tip.Popup, AddressOf OnTipPopup
        End Sub

        Public ReadOnly Property DefaultController As New Global.DevExpress.Utils.DefaultToolTipControllerDefaultController()

        ''' <summary>
        ''' This is ignored in this stub, so tool tips show plain text, while DevExpress lets them
        ''' use HTML tags.
        ''' </summary>
        Public Sub SetAllowHtmlText(ByVal control As Global.System.Windows.Forms.Control, ByVal value As DefaultBoolean)
        End Sub

        Public Sub SetTitle(ByVal control As Global.System.Windows.Forms.Control, ByVal title As String)
            _titles(control) = title
        End Sub

        Public Sub SetToolTip(ByVal control As Global.System.Windows.Forms.Control, ByVal text As String)
            _texts(control) = text
            _tip.SetToolTip(control, text)
        End Sub

        ''' <summary>
        ''' This is ignored here, while DevExpress shows the chosen icon in the tip.
        ''' </summary>
        Public Sub SetToolTipIconType(ByVal control As Global.System.Windows.Forms.Control, ByVal iconType As ToolTipIconType)
        End Sub

        ' The title goes on the tool tip of the control it is shown for.
        Private Sub OnTipPopup(ByVal sender As Object, ByVal e As Global.System.Windows.Forms.PopupEventArgs)
            Dim title As String = Nothing
            _tip.ToolTipTitle = If(e.AssociatedControl IsNot Nothing AndAlso _titles.TryGetValue(e.AssociatedControl, title), title, "")
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class DefaultToolTipControllerDefaultController
        Public Property AllowHtmlText As Boolean = True
        Public Property AutoPopDelay As Integer
        Public Property Rounded As Boolean
    End Class

End Namespace
