' Declares the designer-managed controls of a DevExpress XtraUserControl as fields. These include
' a tab page holding an agents grid with its GridView, an add button, a radio group, a label and a
' panel. They also include many grid columns, shared repository editors (among them a grid lookup
' with its own GridView) and a BindingSource. The only field that is not a control is a private
' DataView.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class panelSuperSites
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each Friend WithEvents field can be reached from anywhere in the assembly and lets methods
    ''' with Handles clauses subscribe to its events; each one holds Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents GridColumn47 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents radArrivalOrAdded As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents tbSuperSiteBookingAgents As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridSuperSiteAgents As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSuperSiteAgents As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnAddSuperSiteAgent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn50 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn51 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are editor settings that several grid columns can share, so changing one of
    ''' them affects every column that uses it.
    ''' </summary>
    Friend WithEvents txt15 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents txt50 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BSSupersiteAgents As System.Windows.Forms.BindingSource
    Friend WithEvents GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn52 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn53 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn54 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn55 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn56 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn57 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn58 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colPropertyAddress1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAgentViewOverride As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colAllowOnlineBooking As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CheckEditWithNull As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colMCCommissionPercent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtMCCommissionPercent As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colBookingCategory As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A RepositoryItemGridLookUpEdit shows its drop-down rows in a GridView, and GridView is the
    ''' type of the separate booking-category view declared next.
    ''' </summary>
    Friend WithEvents gleBookingCategory As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridViewBookingCategory As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn59 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn60 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn61 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn62 As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Unlike the fields above, this DataView is Private and not WithEvents, so no Handles clause
    ''' can bind to it and only this class can read or write it; it holds Nothing until assigned.
    ''' </summary>
    Private clone As DataView

End Class
