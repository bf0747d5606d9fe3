' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' The base of bands and report controls: position and size in report units, font, text and bindings
' that the report engine (ReportEngine.vb) reads when it computes the pages.

Namespace DevExpress.XtraReports.UI

    Public Class XRControl
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Controls As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraReports.UI.XRControl)
        Public ReadOnly Property DataBindings As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraReports.UI.XRBinding)
        Public Property Dpi As Single
        Public Property Font As Global.System.Drawing.Font
        Public Property HeightF As Single
        Public Property LeftF As Single
        Public Property LocationFloat As Global.DevExpress.Utils.PointFloat
            Get
                Return New Global.DevExpress.Utils.PointFloat(LeftF, TopF)
            End Get
            Set(ByVal value As Global.DevExpress.Utils.PointFloat)
                If value Is Nothing Then Return
                LeftF = value.X
                TopF = value.Y
            End Set
        End Property
        Public Property Name As String = ""
        Public Property Padding As Global.DevExpress.XtraPrinting.PaddingInfo
        Public Property SizeF As Global.System.Drawing.SizeF
            Get
                Return New Global.System.Drawing.SizeF(WidthF, HeightF)
            End Get
            Set(ByVal value As Global.System.Drawing.SizeF)
                WidthF = value.Width
                HeightF = value.Height
            End Set
        End Property
        Public ReadOnly Property StylePriority As New Global.DevExpress.XtraReports.UI.XRControlStylePriority()
        Public Property [Text] As String = ""
        Public Property TextAlignment As Global.DevExpress.XtraPrinting.TextAlignment
        Public Property TopF As Single
        Public Property Visible As Boolean = True
        Public Property WidthF As Single
    End Class

    ''' <summary>
    ''' Each flag defaults to False in this stub, unlike DevExpress, where each defaults to True so
    ''' that the control's own font, borders, back color and alignment win over its style.
    ''' </summary>
    Public Class XRControlStylePriority
        Public Property UseBackColor As Boolean
        Public Property UseBorders As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextAlignment As Boolean
    End Class

End Namespace
