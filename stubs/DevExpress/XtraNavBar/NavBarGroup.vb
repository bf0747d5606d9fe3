' Stand-in for the DevExpress WinForms suite (DevExpress.XtraNavBar), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraNavBar

    Public Class NavBarGroup
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property Caption As String = ""
        Public Property ControlContainer As Global.DevExpress.XtraNavBar.NavBarGroupControlContainer
        Public Property Expanded As Boolean
        Public Property GroupClientHeight As Integer
        Public Property GroupStyle As Global.DevExpress.XtraNavBar.NavBarGroupStyle
        Public ReadOnly Property ItemLinks As New Global.DevExpress.XtraNavBar.NavBarItemLinkCollection()
        Public Property LargeImage As Global.System.Drawing.Image
        Public Property Name As String = ""
        Public Property SmallImage As Global.System.Drawing.Image
        Public Property Visible As Boolean = True
    End Class

End Namespace
