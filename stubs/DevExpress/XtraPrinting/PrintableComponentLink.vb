' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPrinting), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraPrinting

    Public Class PrintableComponentLink
        Inherits Global.DevExpress.XtraPrinting.Link

        Public Sub New()
        End Sub
        Public Sub New(ByVal arg1 As Global.DevExpress.XtraPrinting.PrintingSystem)
            Me.New()
        End Sub

        Public Property Component As Object
        Public Function CreateDocument(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property PageHeaderFooter As Object
        Public Function ShowPreview(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function ShowPreviewDialog(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Event CreateDetailArea As Global.DevExpress.XtraPrinting.CreateAreaEventHandler
    End Class

End Namespace
