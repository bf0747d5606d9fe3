Partial Class PanelWebGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents tbSearchHTML As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbGallery As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
End Class
