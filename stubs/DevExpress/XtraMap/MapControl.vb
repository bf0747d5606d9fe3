' Stand-in for the DevExpress WinForms suite (DevExpress.XtraMap), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraMap

    Public Class MapControl
        Inherits Global.System.Windows.Forms.UserControl
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property CenterPoint As Global.DevExpress.XtraMap.GeoPoint = New Global.DevExpress.XtraMap.GeoPoint()
        Public ReadOnly Property Layers As New Global.DevExpress.Utils.DXCollection(Of Object)
        Public Property ZoomLevel As Integer
    End Class

End Namespace
