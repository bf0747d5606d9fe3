Partial Class panelDashBoard
    Inherits System.Windows.Forms.UserControl

End Class
