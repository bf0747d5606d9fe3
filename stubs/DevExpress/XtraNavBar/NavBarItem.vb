' Stand-in for the DevExpress WinForms suite (DevExpress.XtraNavBar), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraNavBar

    Public Class NavBarItem
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(ByVal arg1 As Object)
            Me.New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property Caption As String = ""
        Public Property Enabled As Boolean = True
        Public Property Hint As String = ""
        Public Property LargeImage As Global.System.Drawing.Image
        Public Property Name As String = ""
        Public Property SmallImage As Global.System.Drawing.Image
        Public Property Visible As Boolean = True
        Public Event LinkClicked As Global.DevExpress.XtraNavBar.NavBarLinkEventHandler
    End Class

End Namespace
