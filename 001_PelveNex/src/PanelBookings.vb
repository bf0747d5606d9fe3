' Declares the fields behind a DevExpress user control's designer-built layout: bar menu buttons,
' bar edit items with their repository editors, grid lookups with their views and columns, and
' text, memo, date, check and picture editors, labels, buttons and group panels. The class is
' Partial, so these fields are shared with the rest of the class. Each control field is
' WithEvents, so any part of the class can bind its events with Handles clauses. The
' DesignerGenerated attribute marks the class as one the Windows Forms designer maintains.
Imports PelveNex.CylavioWS
Imports System.Collections.Generic
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraCharts


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PanelBookings
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' An IContainer disposes every component added to it when it is itself disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes Handles clauses follow the field. Assigning a new control to it detaches
    ''' handlers from the old one and attaches them to the new one, and setting it to Nothing leaves
    ''' no handlers attached.
    ''' </summary>
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    ''' <summary>
    ''' A BarEditItem shows an in-place editor whose settings come from a repository item, so the
    ''' Repository fields here hold editor settings rather than standalone controls.
    ''' </summary>
    Friend WithEvents RepositoryItemPopupContainerEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents BarEditItem3 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarLargeButtonItem1 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents mnuSendConfirmation As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuCreditCardPaymentLink As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuAddNewBooking As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ckCopyToSelf As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblEmailAddress As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A GridLookUpEdit shows its drop-down list through a GridView, and the GridColumn fields
    ''' decide which fields that view shows.
    ''' </summary>
    Friend WithEvents gleAgent As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblSupersiteAgent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtShowBookingsSince As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gleTemplate As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView12 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents mnuViewHistory As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarSubItem opens a nested menu made of other bar items rather than firing a command
    ''' itself.
    ''' </summary>
    Friend WithEvents mnuBookingHistory As DevExpress.XtraBars.BarSubItem
    Friend WithEvents mnuAddBookingAction As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem4 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarEditItem5 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarEditItem6 As DevExpress.XtraBars.BarEditItem
    ''' <summary>
    ''' Unlike the single-line RepositoryItemTextEdit fields, a memo repository item edits
    ''' multi-line text inside its bar item.
    ''' </summary>
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents btnViewAmountToOwner As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents mnuBookingActionHistory As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtSupplierRef As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSupplierRef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtImportedBookingRef As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtPrivateComments As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDepartureInfo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtArrivalInfo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpCheckInOut As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnUpdateDates As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' dteArrive and dteDepart are plain TextEdit controls, unlike dtShowBookingsSince, which is a
    ''' DateEdit. Their values therefore arrive as unparsed text.
    ''' </summary>
    Friend WithEvents dteArrive As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dteDepart As DevExpress.XtraEditors.TextEdit
    Friend WithEvents mnuViewUploadedImages As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalIncTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalPaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmountDue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PictureEdit3 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ckBFSent As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colOwnerBooking As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents mnuDeleteBooking As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTentitive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTentitiveExpireDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSupersiteAgent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactAgent As DevExpress.XtraGrid.Columns.GridColumn

End Class
