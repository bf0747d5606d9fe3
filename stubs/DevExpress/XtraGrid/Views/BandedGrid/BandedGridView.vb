' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.BandedGrid), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid.Views.BandedGrid

    Public Class BandedGridView
        Inherits Global.DevExpress.XtraGrid.Views.Grid.GridView

        Public Sub New()
        End Sub

        Public ReadOnly Property Bands As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.Views.BandedGrid.GridBand)
        Public Function PostEditor(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function SetFocusedRowCellValue(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function UpdateCurrentRow(ParamArray args As Object()) As Object
            Return Nothing
        End Function
    End Class

End Namespace
