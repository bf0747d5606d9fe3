/*
 * Holds one linked-transaction entry: the ID, type, date, reference number, link type and amount
 * of a related transaction. Both constructors initialize it under the name LinkedTxn, and the XML
 * one then parses the given text into the six fields. Each accessor returns OwnerLacksValue of one
 * field.
 */
using System;

namespace QbXml.Transactions
{
    ///LinkedTxn
    sealed class LinkedTransaction : AddModField, ICloneable
    {
        ///XML:TxnID
        internal TextField TxnId = null;
        ///XML:TxnType
        internal TextField TxnType = null;
        ///XML:TxnDate
        internal DateField TxnDate = null;
        ///XML:RefNumber
        internal TextField RefNumber = null;
        ///XML:LinkType
        internal TextField LinkType = null;
        ///XML:Amount
        internal DollarAmount Amount = null;

        public LinkedTransaction() : base()
        {
            Initialize("LinkedTxn", 1, 1, 2);
        }
        /// <summary>
        /// Calls base() and repeats Initialize instead of chaining to the parameterless
        /// constructor, then parses the XML.
        /// </summary>
        public LinkedTransaction(string xml) : base()
        {
            Initialize("LinkedTxn", 1, 1, 2);
            SetValue(xml);
        }
        /// <summary>
        /// MemberwiseClone makes a shallow copy, so the clone shares all six field objects with
        /// this entry.
        /// </summary>
        public object Clone()
        {
            object result = MemberwiseClone();
            return result;
        }

        /// <summary>
        /// Base setup runs first, then Fields is replaced by six fields in the order TxnID,
        /// TxnType, TxnDate, RefNumber, LinkType, Amount. All six are built with the same usage
        /// numbers.
        /// </summary>
        internal protected override void OnInitialized()
        {
            base.OnInitialized();
            TxnId = (new TextField(null, "", "TxnId", "TxnID", 2, 2, 0));
            TxnType = (new TextField(null, "", "TxnType", "TxnType", 2, 2, 0));
            TxnDate = (new DateField(null, "", "TxnDate", "TxnDate", 2, 2, 0));
            RefNumber = (new TextField(null, "", "RefNumber", "RefNumber", 2, 2, 0));
            LinkType = (new TextField(null, "", "LinkType", "LinkType", 2, 2, 0));
            Amount = (new DollarAmount(null, "", "Amount", "Amount", 2, 2, 0));
            FieldCount = 0;
            Fields = (new DataField[6]);
            Fields[FieldCount++] = TxnId;
            Fields[FieldCount++] = TxnType;
            Fields[FieldCount++] = TxnDate;
            Fields[FieldCount++] = RefNumber;
            Fields[FieldCount++] = LinkType;
            Fields[FieldCount++] = Amount;
        }
        /// <summary>
        /// The accessors map as follows: OwnerHasKey reads TxnId, OwnerLacksValue reads TxnType,
        /// GetOrdinal reads TxnDate, MarkModified reads RefNumber, IsModified reads LinkType and
        /// MarkForced reads Amount.
        /// </summary>
        public string OwnerHasKey()
        {
            string result = this.TxnId.OwnerLacksValue();
            return result;
        }
        public string OwnerLacksValue()
        {
            string result = TxnType.OwnerLacksValue();
            return result;
        }
        public string GetOrdinal()
        {
            string result = TxnDate.OwnerLacksValue();
            return result;
        }
        public string MarkModified()
        {
            string result = RefNumber.OwnerLacksValue();
            return result;
        }
        public string IsModified()
        {
            string result = this.LinkType.OwnerLacksValue();
            return result;
        }
        public string MarkForced()
        {
            string result = Amount.OwnerLacksValue();
            return result;
        }
    }
}
