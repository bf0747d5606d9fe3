' Stand-in for the DevExpress WinForms suite (DevExpress.XtraNavBar), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraNavBar

    Public Class NavBarControl
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property ActiveGroup As Global.DevExpress.XtraNavBar.NavBarGroup
        Public Function BeginUpdate(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property ContentButtonHint As String = ""
        Public Property DragDropFlags As Global.DevExpress.XtraNavBar.NavBarDragDrop
        Public Function EndUpdate(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public ReadOnly Property Groups As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraNavBar.NavBarGroup)
        Public ReadOnly Property Items As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraNavBar.NavBarItem)
        Public Property LayoutVersion As String = ""
        Public ReadOnly Property OptionsNavPane As New Global.DevExpress.XtraNavBar.NavBarControlOptionsNavPane()
        Public Function SaveToXml(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property SkinExplorerBarViewScrollStyle As Global.DevExpress.XtraNavBar.SkinExplorerBarViewScrollStyle
        Public Property StoreDefaultPaintStyleName As Boolean
        Public Event BeforeLoadLayout As Global.DevExpress.Utils.LayoutAllowEventHandler
        Public Event GroupCollapsed As Global.DevExpress.XtraNavBar.NavBarGroupEventHandler
        Public Event LinkClicked As Global.DevExpress.XtraNavBar.NavBarLinkEventHandler
        Public Event NavDragOver As Global.DevExpress.XtraNavBar.ViewInfo.NavBarDragDropEventHandler
    End Class

    Public Class NavBarControlOptionsNavPane
        Public Property ExpandedWidth As Integer
    End Class

End Namespace
