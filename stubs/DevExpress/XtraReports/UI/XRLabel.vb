' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraReports.UI

    Public Class XRLabel
        Inherits Global.DevExpress.XtraReports.UI.XRFieldEmbeddableControl

        Public Sub New()
        End Sub

        Public Property AutoWidth As Boolean
        Public Property Borders As Global.DevExpress.XtraPrinting.BorderSide
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public ReadOnly Property FormattingRules As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraReports.UI.FormattingRule)
        Public Property Multiline As Boolean
        Public Property NavigateUrl As String = ""
        Public Property Summary As Global.DevExpress.XtraReports.UI.XRSummary
        Public Property WordWrap As Boolean
    End Class

End Namespace
