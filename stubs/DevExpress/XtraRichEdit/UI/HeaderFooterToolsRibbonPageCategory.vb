' Stand-in for the DevExpress WinForms suite (DevExpress.XtraRichEdit.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraRichEdit.UI

    Public Class HeaderFooterToolsRibbonPageCategory
        Inherits Global.DevExpress.XtraBars.Ribbon.RibbonPageCategory

        Public Sub New()
        End Sub

        Public Property Control As Object
        Public Property Name As String = ""
    End Class

End Namespace
