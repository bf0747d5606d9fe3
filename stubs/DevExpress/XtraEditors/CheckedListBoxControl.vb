' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class CheckedListBoxControl
        Inherits Global.System.Windows.Forms.CheckedListBox
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Function CheckAll(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function GetItemValue(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property HotTrackItems As Boolean
        Public Shadows ReadOnly Property Items As New Global.DevExpress.XtraEditors.Controls.CheckedListBoxItemCollection()
        Public Property SortOrder As Global.System.Windows.Forms.SortOrder
        Public Shadows Event ItemCheck As Global.DevExpress.XtraEditors.Controls.ItemCheckEventHandler
    End Class

End Namespace
