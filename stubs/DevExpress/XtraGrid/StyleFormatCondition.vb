' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid

    Public Class StyleFormatCondition
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Property ApplyToRow As Boolean
        Public Property Column As Global.DevExpress.XtraGrid.Columns.GridColumn
        Public Property Condition As Global.DevExpress.XtraGrid.FormatConditionEnum
        Public Property Expression As String = ""
        Public Property Value1 As Object
        Public Property Value2 As Object
    End Class

End Namespace
