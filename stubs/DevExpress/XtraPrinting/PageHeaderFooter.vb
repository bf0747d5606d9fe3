' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPrinting), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraPrinting

    Public Class PageHeaderFooter

        Public Sub New()
        End Sub

        Public ReadOnly Property Header As New Global.DevExpress.XtraPrinting.PageHeaderFooterHeader()
    End Class

    Public Class PageHeaderFooterHeader
        Public ReadOnly Property Content As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public Property LineAlignment As Global.DevExpress.XtraPrinting.BrickAlignment
    End Class

End Namespace
