' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraReports.UI

    Public Class DetailBand
        Inherits Global.DevExpress.XtraReports.UI.Band

        Public Sub New()
        End Sub

        Public Property Expanded As Boolean
        Public Property KeepTogether As Boolean
        Public ReadOnly Property MultiColumn As New Global.DevExpress.XtraReports.UI.DetailBandMultiColumn()
        Public ReadOnly Property SortFields As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraReports.UI.GroupField)
    End Class

    Public Class DetailBandMultiColumn
        Public Property ColumnCount As Integer
        Public Property Direction As Global.DevExpress.XtraReports.UI.ColumnDirection
        Public Property Layout As Global.DevExpress.XtraPrinting.ColumnLayout
        Public Property Mode As Global.DevExpress.XtraReports.UI.MultiColumnMode
    End Class

End Namespace
