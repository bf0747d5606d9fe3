' Stand-in for the DevExpress WinForms suite (DevExpress.XtraPrinting), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraPrinting

    Public Class ImageBrick

        Public Sub New()
        End Sub

        Public Property Size As Global.System.Drawing.SizeF
    End Class

End Namespace
