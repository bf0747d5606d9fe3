' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars

    Public Class BarAndDockingController
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property PropertiesBar As New Global.DevExpress.XtraBars.BarAndDockingControllerPropertiesBar()
    End Class

    Public Class BarAndDockingControllerPropertiesBar
        Public Property AllowLinkLighting As Boolean = True
        Public Property DefaultGlyphSize As Global.System.Drawing.Size
        Public Property DefaultLargeGlyphSize As Global.System.Drawing.Size
    End Class

End Namespace
