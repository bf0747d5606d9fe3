/*
 * Describes a vendor credit transaction built on the shared vendor transaction fields. ClearState
 * lets the base build its fields, then adds the credit amount and the linked-transaction list,
 * requires version 8.0 for three fields, and lays out a 23-slot Fields array. The link indices
 * name the expense-line and item-line slots. BuildFieldsXml refuses a credit with neither item nor
 * expense lines, and modifying a credit needs 8.0.
 */
namespace QbXml.Transactions
{
    using System.Data.RSSBus.QuickBooks;

    internal sealed class VendorCreditEntry : VendorTransactionBase
    {
        internal override string ObjectName()
        {
            string str = "VendorCredit";
            return str;
        }

        /// <summary>
        /// Slot 16 is expenseLines; slot 18, the secondary index, is itemLines.
        /// </summary>
        internal override int GetPrimaryLinkIndex()
        {
            int num = 0x10;
            return num;
        }

        internal override int GetSecondaryLinkIndex()
        {
            int num = 0x12;
            return num;
        }

        protected internal override void ClearState()
        {
            // Base state is built first because the slots below reuse its field objects. The
            // Fields array it made is then replaced, so only the fields listed here are exposed.
            base.ClearState();
            this.Fields = new DataField[0x17];
            this.FieldCount = 0x17;
            // amountDue is recreated so that this entry sends it under the CreditAmount tag.
            this.amountDue = new DollarAmount(this, "", "Amount", "CreditAmount", 2, 2, 0);
            this.ChildQuery = new TextListField(this, "LinkedTxn", "", "LinkedTxn", "", 2, 2, 0);
            this.isTaxIncluded.SetRequiredVersion("8.0");
            this.salesTaxCodeRef.SetRequiredVersion("8.0");
            this.ExchangeRate.SetRequiredVersion("8.0");
            this.Fields[0] = ((TransactionWithLines) this).txnId;
            this.Fields[1] = ((TransactionWithLines) this).timeCreated;
            this.Fields[2] = this.timeModified;
            this.Fields[3] = this.editSequence;
            this.Fields[4] = this.txnNumber;
            this.Fields[5] = this.vendorRef;
            this.Fields[6] = this.apAccountRef;
            this.Fields[7] = this.txnDate;
            this.Fields[8] = this.amountDue;
            this.Fields[9] = this.currencyRef;
            this.Fields[10] = this.refNumber;
            this.Fields[11] = this.memo;
            this.Fields[12] = this.isTaxIncluded;
            this.Fields[13] = this.salesTaxCodeRef;
            this.Fields[14] = this.ExchangeRate;
            // Slots are filled out of numeric order, but every index from 0 to 22 is assigned. The
            // clear flags sit at 15 and 17, each just before its line list at 16 and 18.
            this.Fields[0x11] = this.clearItemLines;
            this.Fields[0x12] = this.itemLines;
            this.Fields[15] = this.clearExpenseLines;
            this.Fields[0x10] = ((TransactionLineBase) this).expenseLines;
            this.Fields[0x13] = this.ChildQuery;
            this.Fields[20] = this.Subtotal;
            this.Fields[0x15] = this.Balance;
            this.Fields[0x16] = this.CurrencyCode;
        }

        public VendorCreditEntry(object listener, object connection) : base(connection)
        {
            if (listener is VendorCreditComponentBase)
            {
                this.Listener = (VendorCreditComponentBase) listener;
            }
            // Here the listener is stored before ClearState runs.
            this.ClearState();
        }

        protected internal override string BuildFieldsXml(int mode)
        {
            string str;
            // A missing collection and an empty one are treated the same; 0x3e7 is thrown only
            // when both item lines and expense lines are empty.
            if ((this.itemLines.GetOwner() == null) || (this.itemLines.GetOwner().GetCount() == 0))
            {
                if ((((TransactionLineBase) this).expenseLines.GetOwner() == null) || (((TransactionLineBase) this).expenseLines.GetOwner().GetCount() == 0))
                {
                    throw new QbStatusException(0x3e7, "You must include Items or Expenses in a Vendor Credit.");
                }
            }
            str = base.BuildFieldsXml(mode);
            return str;
        }

        /// <summary>
        /// Returns the collection held by the LinkedTxn list field.
        /// </summary>
        public DepositLineCollection QueryDataExt()
        {
            DepositLineCollection links = this.ChildQuery.GetOwner();
            return links;
        }

        protected internal override void ThrowUpdateNotSupported()
        {
            if (!this.IsVersionSupported("8.0"))
            {
                throw new QbStatusException(0x2f0, "QBXMLVersion must be 8.0 or higher to modify Vendor Credits.");
            }
        }
    }
}
