' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking), built on System.Windows.Forms.
' The client area of a dock panel: it fills the panel below its caption.

Namespace DevExpress.XtraBars.Docking

    Public Class ControlContainer
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
