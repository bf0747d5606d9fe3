Imports DevExpress.XtraReports.UI

Partial Public Class SingleWorksOrderReport
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
