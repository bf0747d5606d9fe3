' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Ribbon), built on System.Windows.Forms.
' A form with a ribbon: the window caption is the ribbon's ApplicationCaption when it has one, else Text.

Namespace DevExpress.XtraBars.Ribbon

    Public Class RibbonForm
        Inherits Global.DevExpress.XtraEditors.XtraForm

        Private _ribbon As RibbonControl
        Private _text As String = ""

        Public Sub New()
        End Sub

        Public Property StatusBar As Global.DevExpress.XtraBars.Ribbon.RibbonStatusBar

        Public Property Ribbon As Global.DevExpress.XtraBars.Ribbon.RibbonControl
            Get
                Return _ribbon
            End Get
            Set(ByVal value As Global.DevExpress.XtraBars.Ribbon.RibbonControl)
                If _ribbon IsNot Nothing Then RemoveHandler _ribbon.ApplicationCaptionChanged, AddressOf Ribbon_ApplicationCaptionChanged
                _ribbon = value
                If _ribbon IsNot Nothing Then AddHandler _ribbon.ApplicationCaptionChanged, AddressOf Ribbon_ApplicationCaptionChanged
                ShowCaption()
            End Set
        End Property

        ' Sets the form's own text; the window shows the ribbon's ApplicationCaption instead when it is
        ' set. Reads what the window shows, since Mono titles the window with this getter's value.
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                _text = If(value, "")
                ShowCaption()
            End Set
        End Property

        Private Sub Ribbon_ApplicationCaptionChanged(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            ShowCaption()
        End Sub

        Private Sub ShowCaption()
            Dim caption As String = _text
            If _ribbon IsNot Nothing AndAlso _ribbon.ApplicationCaption <> "" Then caption = _ribbon.ApplicationCaption
            If MyBase.Text <> caption Then MyBase.Text = caption
        End Sub
    End Class

End Namespace
