Partial Class panelMCSpecificPropertyDetails
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class
