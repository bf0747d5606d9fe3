' Stand-in for the DevExpress WinForms suite (DevExpress.XtraMap), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraMap

    Public Class GeoPoint

        Public Sub New()
        End Sub

        Public Sub New(ByVal latitude As Double, ByVal longitude As Double)
            Me.Latitude = latitude
            Me.Longitude = longitude
        End Sub

        Public Property Latitude As Double
        Public Property Longitude As Double

    End Class

End Namespace
