' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPrinting), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraPrinting

    Public Class BrickGraphics

        Public Sub New()
        End Sub

        Public Function DrawImage(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property Modifier As Global.DevExpress.XtraPrinting.BrickModifier
    End Class

End Namespace
