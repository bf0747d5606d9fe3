' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid

    Public Class GridControl
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property DataMember As String = ""
        Public Property DataSource As Object
        Public ReadOnly Property EmbeddedNavigator As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigator()
        Public Function ExportToXls(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function ForceInitialize(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property MainView As Global.DevExpress.XtraGrid.Views.Base.BaseView
        Public Property MenuManager As Object
        Public Function Print(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public ReadOnly Property RepositoryItems As New Global.DevExpress.XtraEditors.Repository.RepositoryItemCollection()
        Public Function ShowPrintPreview(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function ShowRibbonPrintPreview(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property UseEmbeddedNavigator As Boolean
        Public ReadOnly Property ViewCollection As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.Views.Base.BaseView)
    End Class

    Public Class GridControlEmbeddedNavigator
        Public ReadOnly Property Buttons As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButtons()
        Public Property TextLocation As Global.DevExpress.XtraEditors.NavigatorButtonsTextLocation
    End Class

    Public Class GridControlEmbeddedNavigatorButtons
        Public ReadOnly Property CancelEdit As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property Edit As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property EndEdit As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property First As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property Last As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property [Next] As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property NextPage As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property Prev As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
        Public ReadOnly Property PrevPage As New Global.DevExpress.XtraGrid.GridControlEmbeddedNavigatorButton()
    End Class

    Public Class GridControlEmbeddedNavigatorButton
        Public Property Enabled As Boolean = True
    End Class

End Namespace
