' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.DXErrorProvider), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.DXErrorProvider

    Public Class CompareAgainstControlValidationRule

        Public Sub New()
        End Sub

        Public Property CompareControlOperator As Global.DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator
        Public Property Control As Global.DevExpress.XtraEditors.DateEdit
        Public Property ErrorText As String = ""
    End Class

End Namespace
