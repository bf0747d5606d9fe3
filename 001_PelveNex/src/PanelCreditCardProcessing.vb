' Designer-generated half of a DevExpress user control for card payment handling that declares a
' payment-type radio group, an assign-to-booking button, layout items and an auth-code grid
' column, frees the designer's component container on dispose, and holds private per-instance
' payment, booking and template state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PanelCreditCardProcessing
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, not during
        ' finalization, and only if the designer created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class is always disposed, even when there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents radCCPaymentType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAssignToBooking As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colAuthCode As DevExpress.XtraGrid.Columns.GridColumn

    Dim CCStatus As CylavioWS.eCCStatus
    Dim PaymentType As CylavioWS.ePaymentType
    Dim ButtonPressed As enumButtonPressed
    ''' <summary>
    ''' Both datasets start empty with each instance.
    ''' </summary>
    Dim dsCC_EmailTemplates As New DataSet
    Dim dsCCFormSettings As New DataSet
    Dim TransactionID As Integer
    Dim PropertyTransactionID As Integer
    Dim Amount As Decimal
    Dim BookingID As Integer
    Dim strMCPropertyName As String
    Dim strOwnerName As String

End Class
