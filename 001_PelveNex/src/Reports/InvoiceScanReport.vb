''' <summary>
''' The scanned invoices attached to an owner statement: one image per row of the table Invoices
''' (column URL) that PanelOwnerAccount adds to the escrow data. Used as EscrowMonthly's SRInvoices.
''' </summary>
Public Class InvoiceScanReport

End Class
