' Declares, as one part of a partial designer class, the controls of an XtraUserControl that shows
' a 1099 reports tab. It has a grid with its view and columns, a year selector with a load button,
' print options and binding sources. Every field is Friend WithEvents, so other code in the same
' assembly can reach these controls directly. Methods of the class can also handle their events
' with Handles clauses.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPivotGrid
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports DevExpress.XtraCharts

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelSalesTouristTaxReports
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents fields start as Nothing, so any control is unusable until it has been
    ''' created and assigned.
    ''' </summary>
    Friend WithEvents txtMCEIN1042 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' XtraTabPage is one page of a DevExpress XtraTabControl.
    ''' </summary>
    Friend WithEvents tb1099Reports As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl1099Report As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A GridView is the layout the GridControl uses to show rows. The GridColumn fields below are
    ''' column objects that such a view can hold.
    ''' </summary>
    Friend WithEvents GridView1099Report As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPropertyID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMCPropertyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAddress1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAddress2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colState As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZipCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTINType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colITIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTINType1042 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCountryCode1042 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFormType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRentalIncome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' A RadioGroup exposes the chosen item through EditValue or SelectedIndex. SelectedIndex is -1
    ''' when no item is chosen.
    ''' </summary>
    Friend WithEvents radPrintCopy As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents btnPrint1099 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents radViewType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' ComboBoxEdit keeps its choices in Properties.Items and reports the current one through
    ''' EditValue.
    ''' </summary>
    Friend WithEvents cmb1099Year As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnLoad1099Reports As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A BindingSource sits between a data source and the controls bound to it. Setting its
    ''' DataSource refreshes those controls.
    ''' </summary>
    Friend WithEvents BSOwners As System.Windows.Forms.BindingSource
    Friend WithEvents BSProperties As System.Windows.Forms.BindingSource
    Friend WithEvents BSUser As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' CheckEdit reports its state through the Boolean Checked property.
    ''' </summary>
    Friend WithEvents ckShowPrint As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lbl1099AmountSelected As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl1099RowsSelected As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents llb0 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmb1042Copy As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents colOverrideAmount As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A RepositoryItemTextEdit is an in-place editor definition. A single instance can be assigned
    ''' as ColumnEdit on several grid columns.
    ''' </summary>
    Friend WithEvents txtNumeric As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl

End Class
