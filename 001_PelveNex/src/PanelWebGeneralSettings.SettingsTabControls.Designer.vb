Partial Class PanelWebGeneralSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HP_Details_ButtonLabel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tabGeneralSettings As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbPropertySearchGrid As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbTopMenuSettings As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbAdvancedSettings As DevExpress.XtraTab.XtraTabPage
End Class
