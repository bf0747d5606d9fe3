' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.DXErrorProvider), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.DXErrorProvider

    Public Class ConditionValidationRule

        Public Sub New()
        End Sub

        Public Property ConditionOperator As Global.DevExpress.XtraEditors.DXErrorProvider.ConditionOperator
        Public Property ErrorText As String = ""
        Public Property ErrorType As Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType
        Public Property Value1 As Integer
    End Class

End Namespace
