' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class DropDownButton
        Inherits Global.DevExpress.XtraEditors.SimpleButton

        Public Sub New()
        End Sub

        Public Property DropDownArrowStyle As Global.DevExpress.XtraEditors.DropDownArrowStyle
        Public Property DropDownControl As Object
        Public Function HideDropDown(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property MenuManager As Object
        Public Property ShowArrowButton As Boolean
        Public Event ArrowButtonClick As Global.System.EventHandler
        Public Event ShowDropDownControl As Global.DevExpress.XtraEditors.ShowDropDownControlEventHandler
    End Class

End Namespace
