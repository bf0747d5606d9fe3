' Stand-in for the DevExpress WinForms suite (DevExpress.XtraScheduler.UI), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use. A combo box of the twelve month names whose
' value (EditValue, Month) is the month's number.

Namespace DevExpress.XtraScheduler.UI

    Public Class MonthEdit
        Inherits Global.DevExpress.XtraEditors.ComboBoxEdit

        Private Shared ReadOnly Months As Global.System.Collections.IList = Enumerable.Range(1, 12).ToList()

        Public Sub New()
        End Sub

        ' The selected month's number, 1 to 12 (0 when none is selected).
        Public Property Month As Integer
            Get
                Dim Value As Object = EditValue
                If Value Is Nothing OrElse Not Microsoft.VisualBasic.IsNumeric(Value) Then Return 0
                Return Convert.ToInt32(Value)
            End Get
            Set(ByVal value As Integer)
                EditValue = value
            End Set
        End Property
        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraScheduler.UI.RepositoryItemMonthEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraScheduler.UI.RepositoryItemMonthEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraScheduler.UI.RepositoryItemMonthEdit)
            End Get
        End Property

        Protected Overrides Function ListItems() As Global.System.Collections.IList
            Return Months
        End Function
        Protected Overrides Function ItemText(ByVal item As Object) As String
            Return Global.System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(CInt(item))
        End Function
    End Class

End Namespace
