' Declares an empty public class and imports the DevExpress reporting namespace.
Imports DevExpress.XtraReports.UI
Public Class EscrowMonthly

End Class
