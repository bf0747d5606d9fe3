' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPrinting), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraPrinting

    Public Class PrintingSystem
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Function Begin(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public ReadOnly Property Document As New Global.DevExpress.XtraPrinting.PrintingSystemDocument()
        Public Function [End](ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property Graph As Object
        Public Function InsertPageBreak(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public ReadOnly Property Links As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public ReadOnly Property PageSettings As New Global.DevExpress.XtraPrinting.PrintingSystemPageSettings()
        Public ReadOnly Property PreviewFormEx As New Global.DevExpress.XtraPrinting.PrintingSystemPreviewFormEx()
        Public Property ShowMarginsWarning As Boolean
    End Class

    Public Class PrintingSystemDocument
        Public Property AutoFitToPagesWidth As Integer
    End Class

    Public Class PrintingSystemPageSettings
        Public Property Landscape As Boolean
        Public Property LeftMargin As Integer
        Public Property RightMargin As Integer
    End Class

    Public Class PrintingSystemPreviewFormEx
        Public Function Show(ParamArray args As Object()) As Object
            Return Nothing
        End Function
    End Class

End Namespace
