' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A user control whose Appearance sets its colours and font.

Namespace DevExpress.XtraEditors

    Public Class XtraUserControl
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) XtraForm.ApplyAppearance(Me, Appearance)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel()
    End Class

End Namespace
