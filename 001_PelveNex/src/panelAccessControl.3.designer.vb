Partial Class panelAccessControl
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class
