' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemSpinEdit
        Inherits Global.DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

        Public Sub New()
        End Sub

        Public Property EditValueChangedFiringMode As Global.DevExpress.XtraEditors.Controls.EditValueChangedFiringMode
        Public Property IsFloatValue As Boolean
        Public Property MaxValue As Decimal
        Public Property MinValue As Decimal
    End Class

End Namespace
