' Stand-in for the DevExpress WinForms suite (DevExpress.XtraLayout), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraLayout

    Public Class LayoutControlGroup
        Inherits Global.DevExpress.XtraLayout.BaseLayoutItem

        Public Sub New()
        End Sub

        Public Property EnableIndentsWithoutBorders As Global.DevExpress.Utils.DefaultBoolean
        Public Property GroupBordersVisible As Boolean
        Public ReadOnly Property Items As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraLayout.BaseLayoutItem)
        Public ReadOnly Property OptionsItemText As New Global.DevExpress.XtraLayout.LayoutControlGroupOptionsItemText()
        Public Property Spacing As Global.DevExpress.XtraLayout.Utils.Padding
    End Class

    Public Class LayoutControlGroupOptionsItemText
        Public Property TextToControlDistance As Integer
    End Class

End Namespace
