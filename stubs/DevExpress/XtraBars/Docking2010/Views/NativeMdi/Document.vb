' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking2010.Views.NativeMdi), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Docking2010.Views.NativeMdi

    Public Class Document
        Inherits Global.DevExpress.XtraBars.Docking2010.Views.BaseDocument

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Bounds As Global.System.Drawing.Rectangle
        Public Property Caption As String = ""
        Public Property ControlName As String = ""

        ' The MDI child window that shows the document.
        Friend Property Form As Form
    End Class

End Namespace
