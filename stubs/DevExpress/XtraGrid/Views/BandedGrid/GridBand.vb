' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.BandedGrid), built on System.Windows.Forms.
' A band of a banded grid view: a caption over the columns it groups.

Namespace DevExpress.XtraGrid.Views.BandedGrid

    Public Class GridBand
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property Caption As String = ""
        Public ReadOnly Property Children As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.Views.BandedGrid.GridBand)
        Public ReadOnly Property Columns As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.Columns.GridColumn)
        Public Property Fixed As Global.DevExpress.XtraGrid.Columns.FixedStyle
        Public Property MinWidth As Integer
        Public Property Name As String = ""
        Public ReadOnly Property OptionsBand As New Global.DevExpress.XtraGrid.Views.BandedGrid.GridBandOptionsBand()
        ' Showing or hiding a band shows or hides its columns on the grid.
        Private _visible As Boolean = True
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                ' A band without columns of its own, such as a parent band, reaches no view here,
                ' so toggling it redraws nothing. DevExpress refreshes the band's view directly.
                Dim c = Columns.FirstOrDefault(Function(x) x IsNot Nothing AndAlso x.View IsNot Nothing)
                If c IsNot Nothing Then c.View.OnColumnChanged(c, False)
            End Set
        End Property
        Public Property VisibleIndex As Integer
        Public Property Width As Integer
    End Class

    Public Class GridBandOptionsBand
        Public Property FixedWidth As Boolean
        Public Property ShowCaption As Boolean = True
    End Class

End Namespace
