' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' The panel a PopupContainerEdit shows as its drop-down (it is hidden until then).

Namespace DevExpress.XtraEditors

    Public Class PopupContainerControl
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
            BorderStyle = Global.System.Windows.Forms.BorderStyle.FixedSingle
            Visible = False
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
