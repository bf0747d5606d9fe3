/*
 * Specializes the vendor transaction base for item receipts, adding a link to another transaction
 * and a list of linked transactions. ClearState lays out nineteen fields in order. It also records
 * the positions of the expense lines and the item lines, which GetSecondaryLinkIndex and
 * GetPrimaryLinkIndex report.
 */
namespace QbXml.Transactions
{
    ///ItemReceipt|ItemReceiptRet
    sealed class ItemReceipt : VendorTransactionBase
    {
        internal override string ObjectName()
        {
            string result = "ItemReceipt";
            return result;
        }
        internal override int GetPrimaryLinkIndex()
        {
            int result = this.primaryLinkIndex;
            return result;
        }
        internal override int GetSecondaryLinkIndex()
        {
            int result = this.secondaryLinkIndex;
            return result;
        }
        /// <summary>
        /// Both indexes start at -1 and are set by ClearState. With the layout there, expenseLines
        /// sits at 16 and itemLines at 18.
        /// </summary>
        private int primaryLinkIndex = -1;
        private int secondaryLinkIndex = -1;

        ///XML:LinkToTxnID
        private TextField linkToTxnId = null;

        /// <summary>
        /// Listener is taken only when the argument is a ConnectionHost; any other argument leaves
        /// it unchanged. ClearState then builds the fields.
        /// </summary>
        public ItemReceipt(object listener, object connection) : base(connection)
        {
            if (listener is ConnectionHost)
            {
                Listener = (ConnectionHost)listener;
            }
            ClearState();
        }
        /// <summary>
        /// base.ClearState runs first, so the amount, date, link and linked-transaction fields
        /// assigned after it are the ones this receipt keeps.
        /// </summary>
        internal protected override void ClearState()
        {
            base.ClearState();
            amountDue = (new DollarAmount(this, "", "TotalAmount", "TotalAmount", 2, 2, 0));
            txnDate = (new DateField(this, "", "TransactionDate", "TxnDate", 1, 1, 2));
            linkToTxnId = (new TextField(this, "", "LinkToTxnID", "LinkToTxnID", 1, 2, 2));
            ChildQuery = (new TextListField(this, "LinkedTxn", "", "LinkedTxn", "", 2, 2, 0));
            FieldCount = 0;
            Fields = (new DataField[19]);
            Fields[FieldCount++] = txnId;
            Fields[FieldCount++] = timeCreated;
            Fields[FieldCount++] = timeModified;
            Fields[FieldCount++] = editSequence;
            Fields[FieldCount++] = txnNumber;
            Fields[FieldCount++] = vendorRef;
            Fields[FieldCount++] = apAccountRef;
            Fields[FieldCount++] = txnDate;
            Fields[FieldCount++] = amountDue;
            Fields[FieldCount++] = currencyRef;
            Fields[FieldCount++] = refNumber;
            Fields[FieldCount++] = memo;
            Fields[FieldCount++] = isTaxIncluded;
            Fields[FieldCount++] = linkToTxnId;
            Fields[FieldCount++] = ChildQuery;
            Fields[FieldCount++] = clearExpenseLines;
            Fields[FieldCount++] = expenseLines;
            // FieldCount - 1 is the slot just filled, so this captures the index of expenseLines.
            // Adding a field above it shifts the value.
            this.secondaryLinkIndex = FieldCount - 1;
            Fields[FieldCount++] = clearItemLines;
            Fields[FieldCount++] = itemLines;
            // The same step for itemLines gives 18, the last of the nineteen slots.
            this.primaryLinkIndex = FieldCount - 1;

            // The version requirement goes on the isTaxIncluded object that is already placed in
            // Fields.
            isTaxIncluded.SetRequiredVersion("UK8.0");
        }
        public void SetConnectionString(string value)
        {
            linkToTxnId.SetValueAndMark(value);
        }
        /// <summary>
        /// Returns the owner list of ChildQuery, the LinkedTxn list field.
        /// </summary>
        public ConnectionList IsIncludeLinkedTxns()
        {
            ConnectionList result = ChildQuery.GetOwner();
            return result;
        }
        internal protected override void ThrowUpdateNotSupported()
        {
        }
    }
}
