' Declares this DevExpress user control's designer-managed buttons, grid columns and hyperlink
' editor as Friend WithEvents fields, so code in the class can bind their events with Handles
' clauses.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class panelCRS
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnPrintPacklate As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Fields are numbered out of sequence here, but declaration order does not set the order in
    ''' which the grid shows its columns.
    ''' </summary>
    Friend WithEvents GridColumn67 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn68 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn70 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn69 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPackLateRateExTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents hlConfBooking As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents btnWhatIsReservationExchange As DevExpress.XtraEditors.SimpleButton

End Class
