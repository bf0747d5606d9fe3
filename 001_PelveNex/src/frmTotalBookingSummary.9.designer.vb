Partial Class frmTotalBookingSummary
    Inherits DevExpress.XtraEditors.XtraForm

End Class
