' Declares the editors, grid columns, bands, tab pages, buttons and binding sources of a
' DevExpress settings user control as Friend WithEvents fields. Because they are WithEvents, any
' method of the class can handle their events with a Handles clause, and Friend scope lets other
' code in the same assembly reach them. The class is partial and marked as designer-generated, so
' these declarations are kept together with the designer's layout code rather than edited by hand.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PanelGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A BandedGridColumn is shown only after it is placed in a GridBand of a BandedGridView, so
    ''' each of these columns needs a band such as the band fields declared further down.
    ''' </summary>
    Friend WithEvents BandedGridColumn5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' A repository item is an in-place editor definition rather than a visible control; a grid
    ''' column that uses this one edits its text in a drop-down memo instead of a single-line box.
    ''' </summary>
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BandedGridColumn15 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn14 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' An XtraTabPage is one page of a DevExpress tab control, and its controls are shown only
    ''' while that page is selected.
    ''' </summary>
    Friend WithEvents tbTelephone As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ckCleanerMustCallFromVilla As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckWOMustCallFromVilla As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A BindingSource sits between a data object and the editors bound to it, so assigning a new
    ''' DataSource refreshes every attached editor without changing the editors themselves.
    ''' </summary>
    Friend WithEvents BSTwilioSettings As System.Windows.Forms.BindingSource
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpHourlyRate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtCleaningChargeHourlyRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpPropertySize As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A RadioGroup's EditValue is the Value of the selected item, so bound data receives that
    ''' value rather than the caption shown to the user.
    ''' </summary>
    Friend WithEvents radCleaningChargeHourly As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents colCurrency As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' A RepositoryItemGridLookUpEdit stores the ValueMember of the chosen row in the cell, shows
    ''' its DisplayMember, and lists rows in a popup GridView of its own.
    ''' </summary>
    Friend WithEvents gleCurrency As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ckAllowOwnersToSeeOwnerBookingAmount As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A standalone GridLookUpEdit works like the in-place lookups but sits directly on the panel,
    ''' and its EditValue holds the chosen row's ValueMember.
    ''' </summary>
    Friend WithEvents gleDefaultCleaner As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BSCleaners As System.Windows.Forms.BindingSource
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BandedGridColumn16 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents glePropertyDefaultCleaner As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ckSendOnlyBaseOwnerAmountToOwnerAccount As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BandedGridColumn17 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ckShowSupersite As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents radTaxReportsBasedOnDepartureDate As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A GridBand groups banded columns under one shared header, and a band can also hold child
    ''' bands for deeper grouping.
    ''' </summary>
    Friend WithEvents bandProperty As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bandGeneral As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colAOACategory As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gleAOACategory As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView8 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bandLocation As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bandWebsite As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bandCleaning As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bandFinancial As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bandSupersites As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents tbAOACategories As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A GridControl shows data through its MainView, and columns display only the fields that
    ''' their FieldName maps from the bound source.
    ''' </summary>
    Friend WithEvents GridAOACategories As DevExpress.XtraGrid.GridControl
    Friend WithEvents BSAOACategories As System.Windows.Forms.BindingSource
    Friend WithEvents GridViewAOACategories As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAOAID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAOADescription As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' One repository item can serve several columns at once, so changing its settings, such as a
    ''' mask or maximum length, affects every column that uses it.
    ''' </summary>
    Friend WithEvents txt50 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colAOARank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtNumber As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' A SimpleButton raises Click when it is pressed, and a method in the class can handle that
    ''' event through a Handles clause.
    ''' </summary>
    Friend WithEvents btnDeleteAOACategory As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddAOACategory As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colAllowMoveOnBookingScheduler As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A RepositoryItemCheckEdit shows a Boolean cell as a check box and writes the checked state
    ''' back to the bound field.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit

End Class
