/*
 * Base for requests that query or delete one transaction by its ID. QueryElementName ends with an
 * open TxnID element and ReturnFilter starts by closing it, so the ID must be written between the
 * two calls. DataExtElementName and DataExtEndTag likewise open and close a delete request. After
 * a response is parsed, OnResponseParsed hands the reader to up to two line containers chosen by
 * the subclass and to the child query. GetSessionParameter adds transaction-specific property
 * names on top of the base ones.
 */
namespace QbXml.Transactions
{
    internal abstract class TransactionQuery : QbXmlRequestBase
    {
        protected internal TextListField ChildQuery;

        public DollarAmount Subtotal;

        public DollarAmount Balance;

        public TextField CurrencyCode;

        public NumericTextField ExchangeRate;

        public bool IncludeLinkedTxns = false;

        public bool IncludeLineItems = true;

        /// <summary>
        /// A return of -1 means the subclass has no such line container. Any other value must index
        /// a LineContainer in Fields, or the cast in OnResponseParsed fails.
        /// </summary>
        internal abstract int GetPrimaryLinkIndex();

        internal abstract int GetSecondaryLinkIndex();

        public void SetIncludeLinkedTxns(bool value)
        {
            IncludeLinkedTxns = value;
        }

        public bool IsIncludeLinkedTxns()
        {
            bool result = IncludeLinkedTxns;
            return result;
        }

        public bool QueryDataExt()
        {
            bool result = IncludeLineItems;
            return result;
        }

        public TransactionQuery(object owner)
            : base(owner)
        {
        }

        protected internal override void OnResponseParsed(XmlTextCodec reader)
        {
            if (GetPrimaryLinkIndex() != -1)
            {
                ((LineContainer)(Fields[GetPrimaryLinkIndex()])).ParseLines(reader);
            }
            if (GetSecondaryLinkIndex() != -1)
            {
                ((LineContainer)(Fields[GetSecondaryLinkIndex()])).ParseLines(reader);
            }
            if (ChildQuery != null)
            {
                ChildQuery.ParseLines(reader);
            }
        }

        protected internal override string GetSessionParameter(ConfigSource property)
        {
            // TransactionId and ro-TransactionId are aliases: reads and name=value writes are
            // rewritten to Id and ro-Id and passed to the base.
            if (property.NameEquals("TransactionId"))
            {
                if (property.IsRead())
                {
                    property = new ConfigSource("Id");
                    return base.GetSessionParameter(property);
                }
                property = new ConfigSource("Id=" + property.GetValue());
                return base.GetSessionParameter(property);
            }
            if (property.NameEquals("ro-TransactionId"))
            {
                if (property.IsRead())
                {
                    property = new ConfigSource("ro-Id");
                    return base.GetSessionParameter(property);
                }
                property = new ConfigSource("ro-Id=" + property.GetValue());
                return base.GetSessionParameter(property);
            }
            if (property.NameEquals("ExchangeRate"))
            {
                if (property.IsRead())
                {
                    return ExchangeRate.OwnerLacksValue();
                }
                // A write sets the exchange rate and also hands the same text to CurrencyCode.
                ExchangeRate.SetXmlTag(property.GetValue());
                CurrencyCode.SetValueAndMark(property.GetValue());
                return Constants.EmptyValue;
            }
            return base.GetSessionParameter(property);
        }

        internal override string DataExtElementName()
        {
            string result = "<TxnDelRq><TxnDelType>" + ObjectName() + "</TxnDelType>";
            return result;
        }

        internal override string DataExtEndTag()
        {
            string result = "</TxnDelRq>";
            return result;
        }

        internal override string QueryElementName()
        {
            string result = "<" + ObjectName() + "QueryRq><TxnID>";
            return result;
        }

        internal override string ReturnFilter()
        {
            // For an ObjectName of X with default flags, version 2.0 supported and no online
            // tickets, this gives a closing TxnID tag, IncludeLineItems true, OwnerID 0 and a
            // closing XQueryRq tag. IncludeLineItems and OwnerID are left out when online tickets
            // are present.
            string text = "</TxnID>";
            if (!((QbConnection)this).HasOnlineTickets() && QueryDataExt())
            {
                text += "<IncludeLineItems>true</IncludeLineItems>";
            }
            if (IsIncludeLinkedTxns())
            {
                text += "<IncludeLinkedTxns>true</IncludeLinkedTxns>";
            }
            if (((QbConnection)this).IsVersionSupported("2.0") && !((QbConnection)this).HasOnlineTickets())
            {
                text += "<OwnerID>0</OwnerID>";
            }
            text = text + "</" + ObjectName() + "QueryRq>";
            string result = text;
            return result;
        }
    }
}
