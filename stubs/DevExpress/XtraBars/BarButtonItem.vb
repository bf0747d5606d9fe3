' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars

    Public Class BarButtonItem
        Inherits Global.DevExpress.XtraBars.BarItem

        Public Sub New()
        End Sub
        Public Sub New(ByVal arg1 As Global.DevExpress.XtraBars.BarManager, ByVal arg2 As Object)
            Me.New()
        End Sub

        Public Property ActAsDropDown As Boolean
        Public Property ButtonStyle As Global.DevExpress.XtraBars.BarButtonStyle
        Public Property Description As String = ""
        Public Property DropDownControl As Object
        Public Property DropDownEnabled As Boolean
        Public Property GroupIndex As Integer
        Public Property Hint As String = ""
        Public Property SuperTip As Global.DevExpress.Utils.SuperToolTip
        Public Event ItemClick As Global.DevExpress.XtraBars.ItemClickEventHandler
    End Class

End Namespace
