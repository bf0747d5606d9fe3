' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class LabelControl
        Inherits Global.System.Windows.Forms.Label
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property AllowHtmlString As Boolean = True
        Public Property AllowHtmlTextInToolTip As Global.DevExpress.Utils.DefaultBoolean
        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Property AutoSizeMode As Global.DevExpress.XtraEditors.LabelAutoSizeMode
        Public Shadows Property BorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
        Public Property ImageAlignToText As Global.DevExpress.XtraEditors.ImageAlignToText
        Public Property LineOrientation As Global.DevExpress.XtraEditors.LabelLineOrientation
        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property StyleController As Object
        Public Property SuperTip As Global.DevExpress.Utils.SuperToolTip
    End Class

End Namespace
