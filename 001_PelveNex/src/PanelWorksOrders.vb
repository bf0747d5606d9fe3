' Declares the DevExpress grid columns, in-place editors, popup container, buttons and image
' collection that make up a user control, and releases the component container when the control is
' disposed. Each field is declared WithEvents, so event handlers can attach to it through a
' Handles clause.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PanelWorksOrders
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only managed resources are released, and only on an explicit Dispose; the container can
        ' still be Nothing if no components were ever registered with it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last so the XtraUserControl tears down its own child controls and
        ' handle after the container is emptied.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Repository items are shared editor definitions that a grid column references through its
    ''' ColumnEdit, so one item can serve every cell in that column.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Markup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents WOEscrowCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gleEscrowCategory As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A PopupControlContainer hosts ordinary controls, such as a radio group and buttons, in a
    ''' drop-down panel instead of on the control surface.
    ''' </summary>
    Friend WithEvents popupPrintWOSummaryList As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents radSortWOSummary As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents btnCancelViewWOSummary As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnViewWOSummaryList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnWOSummaryList As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents GalleryControlGallery1 As DevExpress.XtraBars.Ribbon.Gallery.GalleryControlGallery
    Friend WithEvents btnPrintMarkups As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsComplete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbStatus As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    ''' <summary>
    ''' Images in an ImageCollection are addressed by their position.
    ''' </summary>
    Friend WithEvents ImageListStatus As DevExpress.Utils.ImageCollection
    Friend WithEvents colWONoCharge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colDateAdded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPrintGrid As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colIsStaffMember As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVendor As DevExpress.XtraGrid.Columns.GridColumn

#Region "Local Vars"

#End Region

End Class
