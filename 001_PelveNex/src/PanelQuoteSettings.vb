' Declares the designer-managed half of a DevExpress user control that gathers quote and pricing
' settings: currency, taxes, booking fee, discounts, cleaning-fee split, saved-quote validity and
' online-booker options. It declares the CurrencySymbolChanged event, the container that owns
' designer-created components, and a Friend WithEvents field for each child control. Dispose
' releases that container before handing cleanup to the base control. Because every control field
' is WithEvents, methods in the class can attach to their events with Handles clauses.
' BSGlobalQuoteSettings is a BindingSource, so controls bound to it read and write one shared data
' item.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PanelQuoteSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Currency Symbol Changed Event "

  ''' <summary>
  ''' Subscribers attach with AddHandler or a Handles clause. Their signature is fixed by
  ''' CurrencySymbolChangedEventHandler. No handler runs until code in this class calls RaiseEvent
  ''' CurrencySymbolChanged.
  ''' </summary>
  Public Event CurrencySymbolChanged As CurrencySymbolChangedEventHandler

#End Region

#Region " Class Variables "

#End Region

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

      ' Managed resources are released only when disposing is True, meaning the call came from
      ' Dispose() and not from the finalizer, where referenced objects may already be finalized.
      ' The Nothing check skips the call when no container was ever assigned.
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
      ' This call runs whatever the value of disposing, so the base XtraUserControl always
      ' performs its own cleanup after the component container.
      MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields can be reassigned at run time, and any Handles clauses then move to the
    ''' new control instance automatically.
    ''' </summary>
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NewHTMLEditor As PanelHTMLEditor
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOtherTax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOtherTax As System.Windows.Forms.Label
    Friend WithEvents txtDiscountIfOverDays As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDiscountPercent As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A GridLookUpEdit shows a grid in its drop-down and stores the value of the chosen row, so a
    ''' selection here picks a record rather than free text.
    ''' </summary>
    Friend WithEvents gleBaseCurrency As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpBookingFee As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtBookingFeeAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBookingFeeAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents radChargeBookingFee As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents grpTaxableSettings As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ckChargeTax3OnPoolHeat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckChargeTax2OnPoolHeat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckChargeTax1OnPoolHeat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckChargeTax3OnBookingFee As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckChargeTax2OnBookingFee As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckChargeTax1OnBookingFee As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckChargeTax3OnCleanFee As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckChargeTax2OnCleanFee As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckChargeTax1OnCleanFee As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckChargeTax3OnRental As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckChargeTax2OnRental As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblTaxable3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaxable2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaxable1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckChargeTax1OnRental As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpSavedQuotes As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' A SpinEdit holds a numeric value with up/down stepping, so the validity period is entered as
    ''' a number instead of parsed from text.
    ''' </summary>
    Friend WithEvents txtDaysQuotesValidFor As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCopyTaxableSettingsToAllProperties As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ckAllowQuoteWithinCylavio As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtEnforceGapDays As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpCleaningFeeSplit As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' These two SpinEdits hold percentages of the cleaning fee, one per booking type named in each
    ''' field.
    ''' </summary>
    Friend WithEvents txtPercentOfCleanFeeToMConOwnerBooking As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPercentOfCleanFeeToMConMCBooking As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' A BindingSource sits between bound controls and their data source. Edits in bound controls
    ''' go to its current item, so changing DataSource or Position changes what every bound control
    ''' shows.
    ''' </summary>
    Friend WithEvents BSGlobalQuoteSettings As System.Windows.Forms.BindingSource
    Friend WithEvents ckDepositPercentToIncludeOptionalExtras As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl118 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A TrackBarControl holds an integer value within its Minimum to Maximum range, so the maximum
    ''' length is picked on a slider rather than typed.
    ''' </summary>
    Friend WithEvents OnlineBookerLBCMaxLength As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents ckOnlineBookerAllowGuestToSetLBC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckChargeBookingFeeOnlyWhenCC As DevExpress.XtraEditors.CheckEdit

End Class
