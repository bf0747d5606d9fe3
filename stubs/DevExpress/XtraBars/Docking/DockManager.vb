' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Docking

    Public Class DockManager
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

        Public ReadOnly Property AutoHideContainers As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.Docking.AutoHideContainer)
        Public Property Controller As Global.DevExpress.XtraBars.BarAndDockingController
        Public ReadOnly Property DockingOptions As New Global.DevExpress.XtraBars.Docking.DockManagerDockingOptions()
        Public Property Form As Object
        Public Property LayoutVersion As String = ""
        Public Function RestoreLayoutFromXml(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public ReadOnly Property RootPanels As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.Docking.DockPanel)
        Public Function SaveLayoutToXml(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public ReadOnly Property TopZIndexControls As New Global.DevExpress.Utils.DXCollection(Of String)
        Public Event ClosingPanel As Global.DevExpress.XtraBars.Docking.DockPanelCancelEventHandler
        Public Event RegisterDockPanel As Global.DevExpress.XtraBars.Docking.DockPanelEventHandler
    End Class

    Public Class DockManagerDockingOptions
        Public Property ShowAutoHideButton As Boolean
    End Class

End Namespace
