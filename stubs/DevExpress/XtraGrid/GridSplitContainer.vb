' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid

    Public Class GridSplitContainer
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property Grid As Global.DevExpress.XtraGrid.GridControl
        Public Function HideSplitView(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property IsSplitViewVisible As Boolean
        Public ReadOnly Property Panel1 As New Global.DevExpress.XtraGrid.GridSplitContainerPanel1()
        Public Function ShowSplitView(ParamArray args As Object()) As Object
            Return Nothing
        End Function
    End Class

    Public Class GridSplitContainerPanel1
        Public ReadOnly Property Controls As New Global.DevExpress.Utils.DXCollection(Of Object)
    End Class

End Namespace
