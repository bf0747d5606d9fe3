' Designer-generated half of a partial DevExpress user control that declares the controls of a
' bookings list: a split grid with booking, tax and payment columns, filter check boxes, export
' and filter save/load buttons, and a tax-report-date popup. Each control is a WithEvents field,
' so Handles clauses can bind to its events. Dispose releases the designer's component container
' before the base control tears itself down.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress
Imports DevExpress.XtraWaitForm
Imports DevExpress.XtraPrinting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class panelBookingsList
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not finalization; components stays
        ' Nothing when the designer created no container-owned components, hence the guard.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base XtraUserControl always releases its handle and child
        ' controls, even when components was never created.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A GridSplitContainer hosts the grid and can split it into two synchronized views of the same
    ''' data.
    ''' </summary>
    Friend WithEvents GridSplitContainer1 As DevExpress.XtraGrid.GridSplitContainer
    ''' <summary>
    ''' A RadioGroup yields one selected item value at a time, so only one date option can be active
    ''' for the search.
    ''' </summary>
    Friend WithEvents radSearchOnDate As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents colMCComms As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalIncTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ckIncludeFinancials As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ckIncludeCancelled As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colCancelled As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are in-place editors that columns reference through ColumnEdit; one
    ''' instance can be shared by several columns, such as the boolean-style ones declared here.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEditTF As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colDateCancelled As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalExTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExtrasExTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExtrasIncTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBaseRentalAmountExTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxOnRental As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRentalIncTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCleaningFeeExTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxOnCleaningFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCleaningFeeIncTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBookingFeeExTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxOnBookingFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBookingFeeIncTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPoolHeatExTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxOnPoolHeat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPoolHeatIncTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxOnExtras As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAgent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSupersiteAgent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserDefined As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmountReceived As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmountDue As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Designer default names like this one and GridColumn15 carry no meaning; a column's bound
    ''' field is set by its FieldName, not by the variable name.
    ''' </summary>
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAddress1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSupersiteAgentBooking As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCanAgentSeeMCAndPropertyDetails As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxReportDate As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A DropDownButton can show a PopupControlContainer as its drop-down, which is how a small
    ''' panel like the tax-date radio group and process button can open from one button.
    ''' </summary>
    Friend WithEvents btnSetTaxReportDate As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popupSetTaxReportDate As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents btnProcessTaxDate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents radTaxReportDate As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colBalanceDueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ckShowOutboundBookings As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colBookingType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateAdded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNights As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBookingID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ckShowAgentBookings As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckShowNativeBookings As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colTentitive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTentitiveExpiryDate As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A second check-edit repository item, so its display settings can differ from
    ''' RepositoryItemCheckEditTF.
    ''' </summary>
    Friend WithEvents CheckEditBoolean As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btnSaveFilters As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLoadFilters As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' These file dialogs only return a chosen path; reading or writing the file is left to
    ''' whatever code uses that path.
    ''' </summary>
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents dlgLoad As System.Windows.Forms.OpenFileDialog
    Friend WithEvents imgFilter As DevExpress.XtraEditors.PictureEdit
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch the grid and
    ''' editors without marshalling.
    ''' </summary>
    Friend WithEvents FilterTimer As System.Windows.Forms.Timer
    Friend WithEvents btnResetFilter As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Dim at class level makes this a private field; it starts as False until code in the class
    ''' sets it.
    ''' </summary>
    Dim FilterLoaded As Boolean

End Class
