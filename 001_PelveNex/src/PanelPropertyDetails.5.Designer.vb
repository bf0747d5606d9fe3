Partial Class PanelPropertyDetails
    Inherits System.Windows.Forms.UserControl

End Class
