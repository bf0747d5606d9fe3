' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property AllowHtmlDraw As Global.DevExpress.Utils.DefaultBoolean
        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
        Public Property GlyphAlignment As Global.DevExpress.Utils.HorzAlignment
        Public Property Maximum As Integer
        Public Property Name As String = ""
        Public Property [ReadOnly] As Boolean
        Public Event EditValueChanged As Global.System.EventHandler
    End Class

End Namespace
