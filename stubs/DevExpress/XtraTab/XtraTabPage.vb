' Stand-in for the DevExpress WinForms suite (DevExpress.XtraTab), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraTab

    Public Class XtraTabPage
        Inherits Global.System.Windows.Forms.TabPage
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property Image As Global.System.Drawing.Image
        Public Property PageEnabled As Boolean = True
        Public Property PageVisible As Boolean = True
    End Class

End Namespace
