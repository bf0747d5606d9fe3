Partial Class panelMCRateSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class
