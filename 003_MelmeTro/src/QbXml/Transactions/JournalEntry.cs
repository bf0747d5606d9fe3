/*
 * Models a journal entry transaction together with the container of its debit and credit lines.
 * ClearState builds thirteen fields and fixes their slots in Fields. OnResponseParsed hands the
 * parsed response to JournalLines, which turns each line element into a JournalLine. Version
 * checks decide the usage of field 5 and whether entries can be modified below 6.0.
 */
using System.Linq;

namespace QbXml.Transactions
{
    ///a grouping structure that holds the journal debit and credit lines
    sealed class JournalLines : LineContainer
    {
        /// <summary>
        /// Item and list names are empty. The two ret names are JournalCreditLine and
        /// JournalDebitLine.
        /// </summary>
        internal JournalLines(object owner, int addUsage, int modUsage, int queryUsage) : base(owner, "", "", "JournalCreditLine", "JournalDebitLine", addUsage, modUsage, queryUsage)
        {
        }
        //create new debit/credit lines from existing structure
        public override void AddLine(string line)
        {
            // JournalLine works out debit or credit from the line's own XML, so this one method
            // serves both kinds.
            this.Lines.Add(new JournalLine(line));
        }
        /// <summary>
        /// Returns Lines directly. JournalEntry.GetXElement exposes it to callers.
        /// </summary>
        public ConnectionList OwnerHasKey()
        {
            ConnectionList result = this.Lines;
            return result;
        }
    }

    sealed class JournalEntry : TransactionQuery
    {
        ///XML:TxnID
        internal TextField TxnId = null;
        ///XML:TxnNumber
        internal IntField TransactionNumber = null;
        ///XML:TimeCreated
        internal TextField TimeCreated = null;
        ///XML:TimeModified
        internal TextField TimeModified = null;
        ///XML:EditSequence
        internal TextField EditSequence = null;
        ///XML:TxnDate
        internal DateField TransactionDate = null;
        ///XML:RefNumber
        internal TextField RefNumber = null;
        internal JournalLines LineItems = null;
        internal BoolField IsAdjustment = null;
        internal BooleanField IsAmountsEnteredInHomeCurrency = null;
        internal BooleanField IsHomeCurrencyAdjustment = null;
        internal ListReferenceField CurrencyRef = null;
        internal override string ObjectName()
        {
            string result = "JournalEntry";
            return result;
        }
        /// <summary>
        /// Both link index methods return -1, the same value ItemReceipt holds before its
        /// ClearState records real positions.
        /// </summary>
        internal override int GetPrimaryLinkIndex()
        {
            int result = -1;
            return result;
        }
        internal override int GetSecondaryLinkIndex()
        {
            int result = -1;
            return result;
        }
        /// <summary>
        /// FieldCount is set to 13 up front because every slot from 0 to 12 is assigned below. The
        /// index, not the order of the statements, decides each field's position. For example,
        /// TransactionDate goes to 5 and LineItems last to 12. ExchangeRate is inherited and is
        /// rebuilt here along with the others.
        /// </summary>
        internal protected override void ClearState()
        {
            Fields = new DataField[13];
            FieldCount = 13;
            TxnId = (new TextField(this, "", "Id", "TxnID", 2, 0, 0));
            EditSequence = (new TextField(this, "", "EditSequence", "EditSequence", 2, 0, 0));
            TransactionNumber = (new IntField(this, 0, "TransactionNumber", "TxnNumber", 2, 2, 0));
            RefNumber = (new TextField(this, "", "RefNumber", "RefNumber", 1, 1, 2, 20));
            TransactionDate = (new DateField(this, "", "TransactionDate", "TxnDate", 3, 2, 2));
            TimeCreated = (new TextField(this, "", "TimeCreated", "TimeCreated", 2, 2, 0));
            TimeModified = (new TextField(this, "", "TimeModified", "TimeModified", 2, 2, 0));
            LineItems = (new JournalLines(this, 0, 1, 2));
            IsAdjustment = (new BoolField(this, 0, "Adjustment", "IsAdjustment", 1, 1, 2));
            IsHomeCurrencyAdjustment = (new BooleanField(this, false,  "IsHomeCurrencyAdjustment", "IsHomeCurrencyAdjustment", 1, 2, 2));
            IsAmountsEnteredInHomeCurrency = (new BooleanField(this, false, "IsAmountsEnteredInHomeCurrency", "IsAmountsEnteredInHomeCurrency", 1, 1, 2));
            ExchangeRate = (new NumericTextField(this, "", "ExchangeRate", "ExchangeRate", 1, 1, 2));
            CurrencyRef = (new ListReferenceField(this, "", "Currency", "CurrencyRef", 1, 1, 2));
            // The currency-related fields need 8.0 and IsAdjustment needs 3.0. Each call applies
            // to the object just built, so it has to follow the constructor calls above.
            IsHomeCurrencyAdjustment.SetRequiredVersion("8.0");
            IsAmountsEnteredInHomeCurrency.SetRequiredVersion("8.0");
            ExchangeRate.SetRequiredVersion("8.0");
            CurrencyRef.SetRequiredVersion("8.0");
            IsAdjustment.SetRequiredVersion("3.0");
            Fields[0] = TxnId;
            Fields[1] = TimeCreated;
            Fields[2] = TimeModified;
            Fields[3] = EditSequence;
            Fields[4] = TransactionNumber;
            Fields[6] = RefNumber;
            Fields[5] = TransactionDate;
            Fields[7] = IsAdjustment;
            Fields[12] = LineItems;
            Fields[10] = CurrencyRef;
            Fields[11] = ExchangeRate;
            Fields[9] = IsAmountsEnteredInHomeCurrency;
            Fields[8] = IsHomeCurrencyAdjustment;
        }
        /// <summary>
        /// Listener is set only when the argument is a SessionHost. ClearState then builds the
        /// fields.
        /// </summary>
        public JournalEntry(object listener, object connection) : base(connection)
        {
            if (listener is SessionHost)
            {
                Listener = (SessionHost)listener;
            }
            ClearState();
        }
        /// <summary>
        /// Each of these getters reads OwnerLacksValue of one field: TxnId, RefNumber,
        /// TransactionDate, and IsAdjustment as an int.
        /// </summary>
        public string IsIncludeLinkedTxns()
        {
            string result = this.TxnId.OwnerLacksValue();
            return result;
        }
        public string QueryDataExt()
        {
            string result = RefNumber.OwnerLacksValue();
            return result;
        }
        public string GetXPathText()
        {
            string result = TransactionDate.OwnerLacksValue();
            return result;
        }
        public int GetXChildCount()
        {
            int result = IsAdjustment.OwnerLacksValue();
            return result;
        }
        public ConnectionList GetXElement()
        {
            ConnectionList result = LineItems.OwnerHasKey();
            return result;
        }
        public void SetAdjustment(int value)
        {
            IsAdjustment.SetValue(value);
        }
        /// <summary>
        /// SetMessageSetId and BuildGetXml both go through SetValue2, on TransactionDate and
        /// RefNumber respectively.
        /// </summary>
        public void SetMessageSetId(string value)
        {
            TransactionDate.SetValue2(value);
        }
        public void BuildGetXml(string value)
        {
            this.RefNumber.SetValue2(value);
        }
        /// <summary>
        /// Passes the response codec to LineItems so the debit and credit lines are rebuilt as
        /// JournalLine objects.
        /// </summary>
        internal protected override void OnResponseParsed(XmlTextCodec response)
        {
            LineItems.ParseLines(response);
        }
        /// <summary>
        /// Only field 5, the TransactionDate slot, resolves here. It gives 1 when version 2.0 is
        /// supported and 0 otherwise. Any other field number throws QbStatusException 904.
        /// </summary>
        internal protected override int ThrowSpecialFieldUsage(int field, int usage)
        {
            int result;

            switch (field)
            {
                case 5:
                    result = IsVersionSupported("2.0") ? 1 : 0;
                    break;
                default:
                    throw new QbStatusException(904, "Internal error: Unknown usage for field " + field);
            }

            return result;
        }
        /// <summary>
        /// Modifying needs version 6.0 or higher. Below that this throws QbStatusException 752.
        /// </summary>
        internal protected override void ThrowUpdateNotSupported()
        {
            if (!IsVersionSupported("6.0"))
            {
                throw new QbStatusException(752, "QBXMLVersion must be 6.0 or higher to modify Journal Entry transactions.");
            }
        }
    }
}
