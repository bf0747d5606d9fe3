' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Ribbon), built on System.Windows.Forms.
' A group of item links on a ribbon page.

Namespace DevExpress.XtraBars.Ribbon

    Public Class RibbonPageGroup
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property ItemLinks As New Global.DevExpress.XtraBars.BarItemLinkCollection()
        Public Property Name As String = ""
        Public Property [Text] As String = ""
    End Class

End Namespace
