' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking2010.Views.NativeMdi), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Docking2010.Views.NativeMdi

    Public Class NativeMdiView
        Inherits Global.DevExpress.XtraBars.Docking2010.Views.BaseView

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Documents As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.Docking2010.Views.BaseDocument)
        Public Event QueryControl As Global.DevExpress.XtraBars.Docking2010.Views.QueryControlEventHandler
    End Class

End Namespace
