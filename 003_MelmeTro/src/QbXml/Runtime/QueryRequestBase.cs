namespace QbXml.Transactions
{
    /// <summary>
    /// Base for list objects (customers, vendors, employees): a get queries by ListID or by full
    /// name, a delete is a ListDelRq.
    /// </summary>
    internal abstract class QueryRequestBase : QbXmlRequestBase
    {
        public QueryRequestBase(object owner) : base(owner)
        {
        }

        /// <summary>
        /// Whether the connection uses QuickBooks Online tickets.
        /// </summary>
        public new bool HasOnlineTickets()
        {
            return ((QbConnection)this).HasOnlineTickets();
        }

        internal override string QueryElementName()
        {
            return "<" + this.ObjectName() + "QueryRq><ListID>";
        }

        internal override string ReturnFilter()
        {
            return "</ListID>" + this.OwnerFilter() + "</" + this.ObjectName() + "QueryRq>";
        }

        /// <summary>
        /// OwnerID 0 asks for the custom fields; from qbXML 2.0 and not online.
        /// </summary>
        private string OwnerFilter()
        {
            QbConnection connection = this;
            if (connection.IsVersionSupported("2.0") && !connection.HasOnlineTickets())
                return "<OwnerID>0</OwnerID>";
            return "";
        }

        internal override string DataExtElementName()
        {
            return "<ListDelRq><ListDelType>" + this.ObjectName() + "</ListDelType>";
        }

        internal override string DataExtEndTag()
        {
            return "</ListDelRq>";
        }

        /// <summary>
        /// List objects can be modified in every qbXML version.
        /// </summary>
        protected internal override void ThrowUpdateNotSupported()
        {
        }

        /// <summary>
        /// The name as written into a FullName filter.
        /// </summary>
        internal virtual string FormatName(string name)
        {
            return XmlTextCodec.Escape(name);
        }

        /// <summary>
        /// Query a single record by its full name.
        /// </summary>
        public virtual void SendByName(string name)
        {
            name = name == null ? "" : name.Trim();
            if (name.Equals(""))
                throw new QbStatusException(110, "A name must be specified to Get.");
            QbConnection connection = this;
            string xml = this.BuildMessage(3) + "<" + this.ObjectName() + "QueryRq><FullName>" + this.FormatName(name) + "</FullName>" + this.OwnerFilter() + "</" + this.ObjectName() + "QueryRq>" + connection.GetRequestFooter();
            this.SendRequest(xml, 3);
        }

        /// <summary>
        /// ListId and ro-ListId are the record's Id.
        /// </summary>
        protected internal override string GetSessionParameter(ConfigSource property)
        {
            if (property.NameEquals("ListId") || property.NameEquals("ro-ListId"))
            {
                string name = property.NameEquals("ListId") ? "Id" : "ro-Id";
                if (property.IsRead())
                    return base.GetSessionParameter(new ConfigSource(name));
                return base.GetSessionParameter(new ConfigSource(name + "=" + property.GetValue()));
            }
            return base.GetSessionParameter(property);
        }
    }
}
