' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars

    Public Class BarButtonGroup
        Inherits Global.DevExpress.XtraBars.BarItem

        Public Sub New()
        End Sub

        Public ReadOnly Property ItemLinks As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.BarItem)
    End Class

End Namespace
