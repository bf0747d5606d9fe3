' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' How a value is turned into text (a .NET format string such as "c2", "d" or "{0:n0}").

Namespace DevExpress.Utils

    Public Class FormatInfo

        Private _formatString As String = ""
        Private _formatType As Global.DevExpress.Utils.FormatType

        Friend Event Changed As Global.System.EventHandler

        Public Sub New()
        End Sub

        Public Property FormatString As String
            Get
                Return _formatString
            End Get
            Set(ByVal value As String)
                _formatString = If(value, "")
                RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
            End Set
        End Property
        Public Property FormatType As Global.DevExpress.Utils.FormatType
            Get
                Return _formatType
            End Get
            Set(ByVal value As Global.DevExpress.Utils.FormatType)
                _formatType = value
                RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
            End Set
        End Property
    End Class

End Namespace
