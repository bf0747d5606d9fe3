' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking2010), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars.Docking2010

    Public Class DocumentManager
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property MdiParent As Object
        Public Property MenuManager As Object
        Public Property View As Global.DevExpress.XtraBars.Docking2010.Views.NativeMdi.NativeMdiView
        Public ReadOnly Property ViewCollection As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraGrid.Views.Base.BaseView)
    End Class

End Namespace
