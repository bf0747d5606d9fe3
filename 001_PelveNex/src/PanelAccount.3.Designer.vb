Partial Class PanelAccount
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class
