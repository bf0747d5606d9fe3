' Declares an empty public class that holds no state or behavior.
Imports DevExpress.XtraReports.UI

Public Class CRSAdminPrintProperty

End Class
