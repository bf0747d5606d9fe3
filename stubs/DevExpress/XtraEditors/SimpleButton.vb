' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class SimpleButton
        Inherits Global.System.Windows.Forms.Button
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property AllowFocus As Boolean = True
        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Property ButtonStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
        Public Property ImageLocation As Global.DevExpress.XtraEditors.ImageLocation
        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property ShowFocusRectangle As Global.DevExpress.Utils.DefaultBoolean
        Public Property StyleController As Object
        Public Property SuperTip As Global.DevExpress.Utils.SuperToolTip
        Public Property ToolTip As String = ""
        Public Property ToolTipIconType As Global.DevExpress.Utils.ToolTipIconType
        Public Property ToolTipTitle As String = ""
    End Class

End Namespace
