' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars

    Public Class BarItem
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property Alignment As Global.DevExpress.XtraBars.BarItemLinkAlignment
        Public Property ButtonGroupTag As String = ""
        Public Property Caption As String = ""
        Public Property CommandName As String = ""
        Public Property Enabled As Boolean = True
        Public Property Glyph As Global.System.Drawing.Image
        Public Property Id As Integer
        Public Property LargeGlyph As Global.System.Drawing.Image
        Public Property Name As String = ""
        Public Function Refresh(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property RibbonStyle As Global.DevExpress.XtraBars.Ribbon.RibbonItemStyles
        Public Property Tag As Object
        Public Property Visibility As Global.DevExpress.XtraBars.BarItemVisibility
    End Class

End Namespace
