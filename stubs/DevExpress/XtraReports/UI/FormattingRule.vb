' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraReports.UI

    Public Class FormattingRule
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property Condition As String = ""
        Public Property DataMember As String = ""
        Public ReadOnly Property Formatting As New Global.DevExpress.XtraReports.UI.FormattingRuleFormatting()
        Public Property Name As String = ""
    End Class

    Public Class FormattingRuleFormatting
        Public Property ForeColor As Global.System.Drawing.Color
        Public Property Visible As Global.DevExpress.Utils.DefaultBoolean
    End Class

End Namespace
