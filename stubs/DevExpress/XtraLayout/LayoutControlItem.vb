' Stand-in for the DevExpress WinForms suite (DevExpress.XtraLayout), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraLayout

    Public Class LayoutControlItem
        Inherits Global.DevExpress.XtraLayout.BaseLayoutItem

        Public Sub New()
        End Sub

        Public Property Control As Object
        Public Property FillControlToClientArea As Boolean
        Public Property Image As Global.System.Drawing.Image
        Public Property MaxSize As Global.System.Drawing.Size
        Public Property MinSize As Global.System.Drawing.Size
        Public Property SizeConstraintsType As Global.DevExpress.XtraLayout.SizeConstraintsType
        Public Property TextToControlDistance As Integer
        Public Property Visibility As Global.DevExpress.XtraLayout.Utils.LayoutVisibility
    End Class

End Namespace
