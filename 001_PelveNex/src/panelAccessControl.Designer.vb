<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelAccessControl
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

    Friend WithEvents BSAccessControl As System.Windows.Forms.BindingSource
    Friend WithEvents gridAccessControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewAccessControl As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnAddUser As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popupAddItem As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ckAddAsAdministrator As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents txtNewUserPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNewUsername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repTxt30 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repPassword As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colAdministrator As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents pnlMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents popupChangePassword As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents btnCancelChangePassword As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAcceptChangePassword As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents popupRenameUser As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents btnCancelRenameUser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAcceptRenameUser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtUsername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnChangePassword As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents btnRenameUser As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents btnDeleteUser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlMainContent As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlGeneralWebDetails As DevExpress.XtraEditors.PanelControl
    Friend WithEvents WS_PropertySortOrder As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_ViewWebEnquiries As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_WebAnalytics As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_WebImageLibrary As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_GeneralSettings As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_DomainNames As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_SearchEngineOptimization As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_CustomWebPages As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_Testimonials As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_ContactForm As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_MCServicesPage As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_HomepageTopParagraph As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_Themes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WS_TMA As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlPropertyWebDetails As DevExpress.XtraEditors.PanelControl
    Friend WithEvents WS_Video As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_360Tour As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_MediaPlayerSettings As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_DisplayOptions As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_ImageGallery As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_CommunityDescription As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_Descriptions As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavBarGroupControlContainer2 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents pnlManagementCompanyLeft As DevExpress.XtraEditors.PanelControl
    Friend WithEvents MC_CreditCardProcessing As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_Contacts As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_ScheduleReminders As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_Inventories As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_SalesTouristTaxReports As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_CleaningSchedule As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_BookingsList As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_BookingsSchedule As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_ManageOwners As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_Dashboard As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_TMA As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NavBarGroupControlContainer3 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents pnlPropertyDetails As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PD_PropertyFeatures As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PD_PropertyNameLocation As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PD_TMA As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NavBarGroupControlContainer4 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents BM_TMA As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NavBarGroupControlContainer5 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents QM_TMA As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NavBarGroupControlContainer6 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents NavBarGroup2 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup3 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup4 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup5 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup6 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents pnlManagementCompanyRight As DevExpress.XtraEditors.PanelControl
    Friend WithEvents MC_BookingAgents As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_NewsLettersTemplates As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_CopyDataLocally As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_Reporting As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_GeneralSettings As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_BillPaymentAssets As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_WorksOrders As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_MCSpecificPropertyDetails As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_HomepageBottomParagraph As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlManagementCompanyOwnerAccounts As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MC_FinalizeMonth As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_ProcessCleans As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_RecurringPayments As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MC_OwnerAccount As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlQuotesManager As DevExpress.XtraEditors.PanelControl
    Friend WithEvents QM_ViewSavedQuotes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents QM_EditRates As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents QM_QuoteSettings As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents QM_GetQuote As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents UA_CreditCardDetails As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UA_IPRestrictions As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UA_EditAccountDetails As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UA_CreateNewOwner As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NavBarGroupControlContainer7 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents AccessCRS As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DeleteProperty As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AddNewProperty As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NavBarGroup7 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GotoDashboardOnLogon As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UA_UserChangeTracking As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AllowPhoneEdition As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AllowOnlineEdition As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents QM_CartSettings As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WS_EmbedHTMLCodes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BM_ViewMCOwnerRates As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckAllowVoidingOfChecks As DevExpress.XtraEditors.CheckEdit

End Class
