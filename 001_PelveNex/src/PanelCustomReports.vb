' Designer-generated half of a DevExpress user control that declares the child controls as fields:
' report components, filter check boxes, grid lookup editors with their views and columns, a grid,
' and a refresh button. Dispose releases the designer's component container before handing off to
' the base control.
Imports DevExpress

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PanelCustomReports
    Inherits DevExpress.XtraEditors.XtraUserControl

    'XtraUserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, when managed objects may still be
        ' touched; components stays Nothing unless something was added to the container, so the
        ' check avoids a null reference.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the control's own resources are
        ' released in both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the other half of this partial class attach to these
    ''' fields, and assigning a new instance moves those handlers to it; Friend exposes each field
    ''' to the rest of the assembly.
    ''' </summary>
    Friend WithEvents SpecificCartExtraReport1 As SpecificCartExtraReport
    Friend WithEvents DeparturesAndCleans1 As DeparturesAndCleans
    Friend WithEvents MonthlyOwnerAccountBalances1 As MonthlyOwnerAccountBalances
    Friend WithEvents ReportFullPaymentDetails1 As ReportFullPaymentDetails
    Friend WithEvents ReportPropertyRates1 As ReportPropertyRates
    ''' <summary>
    ''' A GridLookUpEdit shows its drop-down rows through a GridView, so each lookup here is
    ''' declared next to a view.
    ''' </summary>
    Friend WithEvents glePropertyType As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LocationSelector1 As LocationSelector
    Friend WithEvents ckFilterByLocation As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ckFilterByCartItem As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gridQuoteAdditons As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewQuoteAdditions As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A RepositoryItemCheckEdit is an in-place editor that a grid column can use to show its cells
    ''' as check boxes.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ckFilterByPropertyType As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ckiContactFormat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckFilterByCategory As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gleBookingCategory As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridViewBookingCategory As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ckIncludeOwnerBookings As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Report_AgentBookingSummary1 As Report_AgentBookingSummary
    Friend WithEvents Report_Occupancy1 As Report_Occupancy
    Friend WithEvents DeparturesAndCleaningReport1 As DeparturesAndCleaning
    Friend WithEvents CleaningReport21 As CleaningReport2
    Friend WithEvents ArrivalReport21 As ArrivalReport2
    Friend WithEvents CommissionReport1 As CommissionReport
    Friend WithEvents RepRalletraNetRateReport1 As repRalletraNetRateReport
    Friend WithEvents RepRalletraAgentOweRalletra1 As repRalletraAgentOweRalletra

End Class
