' Stand-in for the DevExpress WinForms suite (DevExpress.XtraLayout), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraLayout

    ''' <summary>
    ''' Changing Location, Size, Text or TextVisible here does not lay out the owning LayoutControl
    ''' again, as DevExpress does.
    ''' </summary>
    Public Class BaseLayoutItem
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property AllowHotTrack As Boolean = True
        Public Property CustomizationFormText As String = ""
        Public Property Location As Global.System.Drawing.Point
        Public Property Name As String = ""
        Public Property Padding As Global.DevExpress.XtraLayout.Utils.Padding
        Public Property Size As Global.System.Drawing.Size
        Public Property [Text] As String = ""
        Public Property TextSize As Global.System.Drawing.Size
        Public Property TextVisible As Boolean = True
    End Class

End Namespace
