' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Ribbon), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Ribbon

    Public Class ReduceOperation

        Public Sub New()
        End Sub

        Public Property Behavior As Global.DevExpress.XtraBars.Ribbon.ReduceOperationBehavior
        Public Property Group As Global.DevExpress.XtraSpreadsheet.UI.StylesRibbonPageGroup
        Public Property ItemLinkIndex As Integer
        Public Property ItemLinksCount As Integer
        Public Property Operation As Global.DevExpress.XtraBars.Ribbon.ReduceOperationType
    End Class

End Namespace
