' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.BandedGrid), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid.Views.BandedGrid

    Public Class AdvBandedGridView
        Inherits Global.DevExpress.XtraGrid.Views.BandedGrid.BandedGridView

        Public Sub New()
        End Sub

        Public Property RowSeparatorHeight As Integer
    End Class

End Namespace
