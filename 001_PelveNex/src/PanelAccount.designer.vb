<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelAccount
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlNewUser As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents grpAccountSettings As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlControls As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlLoggedOn As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblLoggedonAs As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlLogin As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tabUserDetails As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents UserDetails As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents MCDetails As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents popupAddress As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents popupUserAddress As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents pnlOwnerDetails As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtMCEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMCContactName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMCTelephone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMCName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnUpdateUser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbTitle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtNewUserName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNewPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmailAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtWebsite As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddress1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddress2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddressState As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddressCountry As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddressZip As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTelephone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddressCity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMCAddress1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMCAddress2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMCState As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMCZip As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMCCity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMCWebsite As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlMCName As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtCompanyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DxError As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents btnCancelUpdateUser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnLogOn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblLastLogon As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnResetPassword As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents linkCreateAccount As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents radAccount As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents picLiveAccount As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents picDemoAccount As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents pnlUsernamePassword As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnForgottenPassword As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents popupForgottenPassword As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents txtForgottenEmailAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtForgottenUsername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnEmailPassword As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelForgottenPassword As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ckRememberPassword As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtUserName As DevExpress.XtraEditors.MRUEdit
    Friend WithEvents btnGoToDashboard As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtUserPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblUserDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileControl1 As DevExpress.XtraEditors.TileControl
    Friend WithEvents TileGroup1 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ckRentalExchange As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
End Class
