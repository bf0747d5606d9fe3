' Stand-in for the DevExpress WinForms suite (DevExpress.XtraSpreadsheet.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraSpreadsheet.UI

    Public Class HomeRibbonPage
        Inherits Global.DevExpress.XtraBars.Ribbon.RibbonPage

        Public Sub New()
        End Sub

        Public ReadOnly Property ReduceOperations As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.Ribbon.ReduceOperation)
    End Class

End Namespace
