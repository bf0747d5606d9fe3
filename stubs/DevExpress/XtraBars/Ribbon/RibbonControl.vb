' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Ribbon), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Ribbon

    Public Class RibbonControl
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property ApplicationButtonText As String = ""
        Public Property ApplicationCaption As String = ""
        Public Property ApplicationIcon As Global.System.Drawing.Image
        Public Property AutoSizeItems As Boolean
        Public Property Controller As Global.DevExpress.XtraBars.BarAndDockingController
        Public Property ExpandCollapseItem As Global.DevExpress.XtraBars.BarButtonItem
        Public ReadOnly Property Items As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.BarItem)
        Public Property MaxItemId As Integer
        Public ReadOnly Property PageCategories As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.Ribbon.RibbonPageCategory)
        Public ReadOnly Property PageHeaderItemLinks As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.BarButtonItem)
        Public ReadOnly Property Pages As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.Ribbon.RibbonPage)
        Public ReadOnly Property RepositoryItems As New Global.DevExpress.XtraEditors.Repository.RepositoryItemCollection()
        Public Property ShowToolbarCustomizeItem As Boolean
        Public Property StatusBar As Global.DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Public ReadOnly Property Toolbar As New Global.DevExpress.XtraBars.Ribbon.RibbonControlToolbar()
        Public Property ToolbarLocation As Global.DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation
        Public Property TransparentEditors As Boolean
        Public Event ApplicationButtonClick As Global.System.EventHandler
        Public Event ApplicationButtonDoubleClick As Global.System.EventHandler
    End Class

    Public Class RibbonControlToolbar
        Public ReadOnly Property ItemLinks As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public Property ShowCustomizeItem As Boolean
    End Class

End Namespace
