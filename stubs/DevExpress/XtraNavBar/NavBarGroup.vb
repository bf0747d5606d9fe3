' Stand-in for the DevExpress WinForms suite (DevExpress.XtraNavBar), built on System.Windows.Forms.
' A group of the nav bar: a header that expands to its links (or to its ControlContainer).

Namespace DevExpress.XtraNavBar

    Public Class NavBarGroup
        Inherits Global.DevExpress.XtraNavBar.NavBarElement

        Private _caption As String = ""
        Private _expanded As Boolean
        Private _visible As Boolean = True

        Public Sub New()
            ItemLinks = New NavBarItemLinkCollection(Me)
        End Sub

        Public Property ControlContainer As Global.DevExpress.XtraNavBar.NavBarGroupControlContainer
        Public Property GroupClientHeight As Integer
        ''' <summary>
        ''' Only ControlContainer changes how the group is drawn here; the icon styles all give the
        ''' same text-only list of links, unlike the library.
        ''' </summary>
        Public Property GroupStyle As Global.DevExpress.XtraNavBar.NavBarGroupStyle
        Public ReadOnly Property ItemLinks As Global.DevExpress.XtraNavBar.NavBarItemLinkCollection
        Public Property LargeImage As Global.System.Drawing.Image
        Public Property Name As String = ""
        Public Property SmallImage As Global.System.Drawing.Image

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(ByVal value As Boolean)
                _expanded = value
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
    End Class

End Namespace
