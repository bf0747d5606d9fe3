Partial Class PanelWebGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents tbHeadHTML As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbBannerHTML As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbTopImageHTML As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbFooterHTML As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabGridRowHTML As DevExpress.XtraTab.XtraTabPage
End Class
