' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit

        Public Sub New()
        End Sub

        Public ReadOnly Property Items As New Global.DevExpress.XtraEditors.Controls.CheckedListBoxItemCollection()
        Public Function SetFlags(ParamArray args As Object()) As Object
            Return Nothing
        End Function
    End Class

End Namespace
