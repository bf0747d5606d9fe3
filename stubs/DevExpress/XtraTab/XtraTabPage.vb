' Stand-in for the DevExpress WinForms suite (DevExpress.XtraTab), built on System.Windows.Forms.
' A tab page: PageVisible shows or hides its tab, PageEnabled enables its content and its selection.

Namespace DevExpress.XtraTab

    Public Class XtraTabPage
        Inherits Global.System.Windows.Forms.TabPage
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _pageVisible As Boolean = True
        Private _pageEnabled As Boolean = True

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property Image As Global.System.Drawing.Image

        ' The XtraTabControl whose TabPages hold this page, shown or not.
        Friend Property TabControl As XtraTabControl

        Public Property PageVisible As Boolean
            Get
                Return _pageVisible
            End Get
            Set(ByVal value As Boolean)
                If _pageVisible = value Then Return
                _pageVisible = value
                If TabControl IsNot Nothing Then TabControl.PageVisibleChanged(Me)
            End Set
        End Property

        Public Property PageEnabled As Boolean
            Get
                Return _pageEnabled
            End Get
            Set(ByVal value As Boolean)
                _pageEnabled = value
                Enabled = value
            End Set
        End Property
    End Class

End Namespace
