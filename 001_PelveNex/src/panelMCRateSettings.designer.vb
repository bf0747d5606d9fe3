<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelMCRateSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabQuoteSettings As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabRateSets As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtWeeklyPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dteToDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteFromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GridRateBands As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewRateBands As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnDeleteRateSet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblWeeklyRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BSRateSets As System.Windows.Forms.BindingSource
    Friend WithEvents cmbRateSets As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents popupAddSet As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents btnAddNewRatesSet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNewSetName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnNewSet As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancelAddSet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRenameSet As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popupRenameSet As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents btnCancelRename As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnConfirmRenameSet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtRenameSet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents popupCopySet As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents cmbCopyRateSets As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCancelCopyRateSet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnConfirmCopyRatesSet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCopyRateSetbands As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents bsRateBands As System.Windows.Forms.BindingSource
    Friend WithEvents colDateFrom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colDateTo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWeeklyRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnConfirmAddRateBand As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancelAddRateBand As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents tabAssignSets As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnDeleteRateBand As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colMissingBand As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MissingBand As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents radSelectCopy As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gridPropertyRateAssignments As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewPropertyRateAssignments As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents bsPropertyRatesAssignment As System.Windows.Forms.BindingSource
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbRateSetChooser As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlDateBand As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnImportRates As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpAddRateBand As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnAddDateBand As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblFloorRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFloorPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDailyRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDailyPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents colDailyRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFloorRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMinNightsStay As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents radNewSetDailyWeekly As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents radEditSetDailyWeekly As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtMinNights As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDailyWeekly As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMonthlyRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMonthlyPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents colMonthlyRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPrintRateAssignments As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ckIncludesTax As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colArrivalDays As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbArrivalDepartureDays As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents pnlRateSets As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colDepartureDays As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tbGeneralRateSettings As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtRateSets_DefaultMinNights As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbRateSets_DefaultArrivalDays As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents radRateSets_DefaultWDM As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ckRateSets_CombinationMonthlyCalcs As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckRateSets_BasedOnArrivalDateBandOnly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtRateSets_DaysInMonth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbRateSets_DefaultDepartureDays As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents bsGeneralRateSettings As System.Windows.Forms.BindingSource
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlMonthlyOptions As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ckCombinationMonthlyCalcs As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtDaysInMonth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckBasedOnArrivalDateBandOnly As DevExpress.XtraEditors.CheckEdit

    Friend WithEvents colSeason As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MRU35 As DevExpress.XtraEditors.Repository.RepositoryItemMRUEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gleCurrencyNew As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gleCurrencyUpdate As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gleCurrencyDefault As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn

    Dim _IncludesTax As Boolean
    Dim LoadedCurrencyChoosers As Boolean
End Class
