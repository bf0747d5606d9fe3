Partial Class PanelWebGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents tabCSSMenuHTML As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbFeaturedProperties As DevExpress.XtraTab.XtraTabPage
End Class
