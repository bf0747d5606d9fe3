' Stand-in for the DevExpress WinForms suite (DevExpress.XtraRichEdit.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraRichEdit.UI

    Public Class RichEditBarController
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property BarItems As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.BarItem)
        Public Property Control As Global.DevExpress.XtraRichEdit.RichEditControl
    End Class

End Namespace
