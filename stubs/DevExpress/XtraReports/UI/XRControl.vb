' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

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

        Public ReadOnly Property Controls As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public ReadOnly Property DataBindings As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public Property Dpi As Single
        Public Property Font As Global.System.Drawing.Font
        Public Property HeightF As Single
        Public Property LeftF As Single
        Public Property LocationFloat As Global.DevExpress.Utils.PointFloat
        Public Property Name As String = ""
        Public Property Padding As Global.DevExpress.XtraPrinting.PaddingInfo
        Public Property SizeF As Global.System.Drawing.SizeF
        Public ReadOnly Property StylePriority As New Global.DevExpress.XtraReports.UI.XRControlStylePriority()
        Public Property [Text] As String = ""
        Public Property TextAlignment As Global.DevExpress.XtraPrinting.TextAlignment
        Public Property TopF As Single
        Public Property Visible As Boolean = True
        Public Property WidthF As Single
    End Class

    Public Class XRControlStylePriority
        Public Property UseBackColor As Boolean
        Public Property UseBorders As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextAlignment As Boolean
    End Class

End Namespace
