' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class SplitContainerControl
        Inherits Global.System.Windows.Forms.SplitContainer

        Public Sub New()
        End Sub

        Public Shadows Property FixedPanel As Global.DevExpress.XtraEditors.SplitFixedPanel
        Public Property Horizontal As Boolean
        Public Property SplitterPosition As Integer
    End Class

End Namespace
