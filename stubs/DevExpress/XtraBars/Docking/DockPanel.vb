' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Docking

    Public Class DockPanel
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Property Count As Integer
        Public Shadows Property Dock As Global.DevExpress.XtraBars.Docking.DockingStyle
        Public Property DockVertical As Global.DevExpress.Utils.DefaultBoolean
        Public Property FloatSize As Global.System.Drawing.Size
        Public Property FloatVertical As Boolean
        Public Property ID As Global.System.Guid
        Public Property Image As Global.System.Drawing.Image
        Public ReadOnly Property Options As New Global.DevExpress.XtraBars.Docking.DockPanelOptions()
        Public Property OriginalSize As Global.System.Drawing.Size
        Public Property SavedDock As Global.DevExpress.XtraBars.Docking.DockingStyle
        Public Property SavedIndex As Integer
        Public Property TabText As String = ""
        Public Property Visibility As Global.DevExpress.XtraBars.Docking.DockVisibility
        Public Event VisibilityChanged As Global.DevExpress.XtraBars.Docking.VisibilityChangedEventHandler
    End Class

    Public Class DockPanelOptions
        Public Property AllowDockBottom As Boolean = True
        Public Property AllowDockTop As Boolean = True
        Public Property ShowAutoHideButton As Boolean
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowMaximizeButton As Boolean
    End Class

End Namespace
