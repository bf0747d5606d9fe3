' Stand-in for the DevExpress WinForms suite (DevExpress.XtraNavBar), built on System.Windows.Forms.
' An item of the nav bar, shown as a link in each group that links it.

Namespace DevExpress.XtraNavBar

    Public Class NavBarItem
        Inherits Global.DevExpress.XtraNavBar.NavBarElement

        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visible As Boolean = True

        Public Sub New()
        End Sub
        Public Sub New(ByVal caption As Object)
            Me.New()
            Me.Caption = If(caption Is Nothing, "", caption.ToString())
        End Sub

        ''' <summary>
        ''' Hint and both images are stored but never drawn here, so links show as plain text
        ''' without the icon or hover tooltip that the library gives them.
        ''' </summary>
        Public Property Hint As String = ""
        Public Property LargeImage As Global.System.Drawing.Image
        Public Property Name As String = ""
        Public Property SmallImage As Global.System.Drawing.Image
        Public Event LinkClicked As Global.DevExpress.XtraNavBar.NavBarLinkEventHandler

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                OnChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                OnChanged()
            End Set
        End Property

        Friend Sub RaiseLinkClicked(ByVal e As NavBarLinkEventArgs)
            RaiseEvent LinkClicked(Me, e)
        End Sub
    End Class

End Namespace
