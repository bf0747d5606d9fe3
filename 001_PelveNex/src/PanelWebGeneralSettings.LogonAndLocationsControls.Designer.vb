Partial Class PanelWebGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents BSNews As System.Windows.Forms.BindingSource
    Friend WithEvents XtraTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbLogon As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents pnlUsername As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtWebsitePassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtWebsiteUsername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl83 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl82 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckRequireLogonToWebsite As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl85 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl84 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlSEOMenus As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HP_SiteMap_ButtonLabel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbLocations As DevExpress.XtraTab.XtraTabPage
End Class
