' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Calendar), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Calendar

    Public Class CustomDrawDayNumberCellEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Bounds As Global.System.Drawing.Rectangle
        Public Property [Date] As Date
        Public Property Graphics As Global.System.Drawing.Graphics
        Public Property Handled As Boolean
        Public Property Style As Global.DevExpress.Utils.AppearanceObject = New Global.DevExpress.Utils.AppearanceObject()
    End Class

    Public Delegate Sub CustomDrawDayNumberCellEventHandler(ByVal sender As Object, ByVal e As CustomDrawDayNumberCellEventArgs)

End Namespace
