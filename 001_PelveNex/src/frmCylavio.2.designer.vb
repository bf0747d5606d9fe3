Partial Class frmCylavio
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

End Class
