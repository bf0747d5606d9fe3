' Designer half of a DevExpress user control that holds its grid columns, repository editors,
' panels and link editor as WithEvents fields, cleans up its component container on disposal, and
' keeps five private values per instance.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PanelOwnerAccount
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container can be Nothing when no non-visual components exist, and disposing is False
        ' on finalizer calls, where managed objects must be left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on every path, so child controls are released even without a
        ' container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btnPrintAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txt150 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlCardPaymentLink As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtPaymentURL As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colPaymentMethod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents glePaymentMethod As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Decimal keeps these amounts exact in base ten.
    ''' </summary>
    Private MinimumEscrowBalance As Decimal
    Private PropertyMonthEndDate As Date
    Private OwnerMode As Boolean
    Private OpeningBalance As Decimal
    Private EndingBalance As Decimal

End Class
