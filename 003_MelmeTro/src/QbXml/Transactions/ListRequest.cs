/*
 * Builds a generic qbXML query or delete request from a request type and an entity name, sends raw
 * or built XML, and turns the reply into a list of ResponseEntry objects. Request fields live in
 * two parallel lists, fieldNames and fieldValues; AddElement fills them and BuildFieldsXml writes
 * them out in order. ProcessRawXml and ProcessXmlResponse load replies into the shared Document
 * and then call ParseResults, which rebuilds results from scratch on each call. The options
 * ParseResponse, IncludeLineItems and IncludeLinkedTxns are read and written through
 * GetSessionParameter and are checked when query tags are built or a raw reply arrives.
 */
using System;

namespace QbXml.Transactions
{
    internal sealed class ListRequest : QbXmlRequestBase
    {
        // Properties
        private string requestType = "";
        /// <summary>
        /// Defaults to "List". ReturnFilter adds the IncludeLineItems and IncludeLinkedTxns options
        /// only when this is exactly "Txn".
        /// </summary>
        private string entityName = "List";
        /// <summary>
        /// ClearState, ResetState and each ParseResults call replace this list rather than clear
        /// it, so a list returned earlier by QueryDataExt keeps its old entries.
        /// </summary>
        private ConnectionList results = new ConnectionList();
        /// <summary>
        /// When false, ProcessRawXml returns the reply without parsing it and leaves results as
        /// they were.
        /// </summary>
        private bool parseResponse = true;
        private bool includeLineItems = false;
        private bool includeLinkedTxns = false;
        /// <summary>
        /// Holds extra request text that GetXChildCount places between the BuildRequest header and
        /// the footer; ResetState replaces it with an empty builder.
        /// </summary>
        internal MessageBuilder RequestBody = new MessageBuilder();
        /// <summary>
        /// fieldNames and fieldValues are parallel: the name at index i belongs to the value at
        /// index i. Every writer appends to both together, and ClearState recreates both.
        /// </summary>
        private ConnectionList fieldNames;
        private ConnectionList fieldValues;

        internal override string ObjectName()
        {
            string result = this.requestType;
            return result;
        }

        /// <summary>
        /// With request type "Invoice" and entity "Txn" this gives
        /// "&lt;InvoiceQueryRq&gt;&lt;TxnID&gt;"; ReturnFilter supplies the matching close.
        /// </summary>
        internal override string QueryElementName()
        {
            string result = string.Concat(new string[]
            {
                "<",
                this.requestType,
                "QueryRq><",
                this.entityName,
                "ID>"
            });
            return result;
        }

        /// <summary>
        /// For the same example with IncludeLineItems set, the result is
        /// "&lt;/TxnID&gt;&lt;IncludeLineItems&gt;true&lt;/IncludeLineItems&gt;&lt;/InvoiceQueryRq&gt;".
        /// For any other entity name, both options are left out.
        /// </summary>
        internal override string ReturnFilter()
        {
            string text = "</" + this.entityName + "ID>";
            bool flag = this.entityName.Equals("Txn");
            if (flag)
            {
                flag = includeLineItems;
                if (flag)
                {
                    text += "<IncludeLineItems>true</IncludeLineItems>";
                }
                flag = includeLinkedTxns;
                if (flag)
                {
                    text += "<IncludeLinkedTxns>true</IncludeLinkedTxns>";
                }
            }
            string result = text + "</" + this.requestType + "QueryRq>";
            return result;
        }

        /// <summary>
        /// With entity "List" and request type "Customer" this opens
        /// "&lt;ListDelRq&gt;&lt;ListDelType&gt;Customer&lt;/ListDelType&gt;"; DataExtEndTag closes
        /// the ListDelRq element.
        /// </summary>
        internal override string DataExtElementName()
        {
            string result = string.Concat(new string[]
            {
                "<",
                this.entityName,
                "DelRq><",
                this.entityName,
                "DelType>",
                this.requestType,
                "</",
                this.entityName,
                "DelType>"
            });
            return result;
        }

        internal override string DataExtEndTag()
        {
            string result = "</" + this.entityName + "DelRq>";
            return result;
        }

        // Constructor
        public ListRequest(object listener, object owner) : base(owner)
        {
            // A listener of any other type is ignored, and Listener keeps whatever value it had.
            bool flag = listener is IServerEvents;
            if (flag)
            {
                Listener = (IServerEvents)listener;
            }
            // ClearState must run here because fieldNames and fieldValues have no initializers and
            // stay null until it does.
            ClearState();
        }

        // Methods
        public ConnectionList QueryDataExt()
        {
            ConnectionList result = this.results;
            return result;
        }

        public void SetRequestType(string requestType)
        {
            this.requestType = requestType;
        }

        public void SetEntityName(string entityName)
        {
            this.entityName = entityName;
        }

        /// <summary>
        /// Builds the mode 0 request text, returning an empty string instead of passing on a
        /// QbException from the build.
        /// </summary>
        public string GetXPathText()
        {
            string result;
            try
            {
                result = BuildRequestXml(0, BuildAddOpenTag(), HasOnlineTickets());
            }
            catch (QbException)
            {
                result = "";
            }
            return result;
        }

        protected internal override void ClearState()
        {
            fieldNames = new ConnectionList();
            fieldValues = new ConnectionList();
            results = new ConnectionList();
        }

        /// <summary>
        /// Names may repeat, but GetElementValue only ever finds the first entry with a given name.
        /// </summary>
        public void AddElement(string name, string value)
        {
            fieldNames.Add(name);
            fieldValues.Add(value);
        }

        /// <summary>
        /// A name that was never added gives an empty string, the same as a name added with an
        /// empty value.
        /// </summary>
        public string GetElementValue(string name)
        {
            int num = fieldNames.IndexOf(name);
            string result;
            bool flag = num == -1;
            if (flag)
            {
                result = "";
            }
            else
            {
                result = (string)fieldValues.GetItem(num);
            }
            return result;
        }

        /// <summary>
        /// Used for replies without a &lt;QBXML&gt; wrapper. Each child of the reply's first
        /// top-level element is appended to fieldNames and fieldValues, which are not cleared here.
        /// ParseResults(true) then runs over the same document.
        /// </summary>
        protected internal override void HandleResponseDocument(string response, bool option)
        {
            try
            {
                results = new ConnectionList();
                base.Document.Clear();
                base.Document.SetKeepTree(true);
                base.Document.Parse(response);
                // "/[1]" selects the first top-level element; its children are the reply's fields.
                base.Document.SelectPath("/[1]");
                ConnectionList elements = base.Document.GetChildElements();
                for (int i = 0; i < elements.GetCount(); i++)
                {
                    XmlElement element = (XmlElement)elements.GetItem(i);
                    string text = element.GetName();
                    string value = "";
                    // A leaf element contributes its text, while an element with children
                    // contributes its GetAltValue instead.
                    bool flag = element.GetSize() == 0;
                    if (flag)
                    {
                        value = element.GetText();
                    }
                    else
                    {
                        value = base.Document.GetAltValue(element);
                    }

                    fieldNames.Append(text);
                    fieldValues.Append(value);
                }
                ParseResults();
            }
            catch (QbException ex)
            {
                // Parser failures become status 901, carrying the parser's description and the raw
                // reply.
                throw new QbStatusException(901, "Error in XML Parser:" + ex.ReadDescription(), response);
            }
        }

        /// <summary>
        /// Joins the message header, open tag, fields, close tag and footer in that fixed order.
        /// </summary>
        protected internal override string BuildRequestXml(int mode, string openTag, string closeTag)
        {
            string result = string.Concat(new string[]
            {
                BuildMessage(mode),
                openTag,
                BuildFieldsXml(mode),
                closeTag,
                ((QbConnection)this).GetRequestFooter()
            });
            return result;
        }

        /// <summary>
        /// Each pair becomes &lt;name&gt;value&lt;/name&gt; in list order. For names A and B with
        /// values 1 and 2, this gives "&lt;A&gt;1&lt;/A&gt;&lt;B&gt;2&lt;/B&gt;".
        /// </summary>
        protected internal override string BuildFieldsXml(int mode)
        {
            MessageBuilder builder = new MessageBuilder();
            for (int i = 0; i < fieldNames.GetCount(); i++)
            {
                builder.Append("<" + (string)fieldNames.GetItem(i) + ">");
                builder.Append((string)fieldValues.GetItem(i));
                builder.Append("</" + (string)fieldNames.GetItem(i) + ">");
                // Mode 5 ends the loop after the first pair by moving i to the count, so the
                // example gives only "<A>1</A>".
                bool flag = mode == 5;
                if (flag)
                {
                    i = fieldNames.GetCount();
                }
            }
            string result = builder.e();
            return result;
        }

        /// <summary>
        /// Sends the request as given and stores the reply in LastResponse. If parseResponse is
        /// true, it parses the reply into results before returning it.
        /// </summary>
        public string ProcessRawXml(string request)
        {
            bool flag = request.Length == 0;
            if (flag)
            {
                throw new QbStatusException(201, "You cannot send an empty request with the SendRawXML method.");
            }
            // Because LastResponse is cleared first, a failed ProcessRequest leaves it empty
            // rather than holding the previous reply.
            base.LastResponse = "";
            base.LastResponse = ProcessRequest(request, 0);
            flag = parseResponse;
            if (flag)
            {
                // These are the same three Document steps as in HandleResponseDocument, and they
                // prepare the tree that ParseResults walks.
                base.Document.Clear();
                base.Document.SetKeepTree(true);
                base.Document.Parse(base.LastResponse);
                this.ParseResults();
            }
            string result = base.LastResponse;
            return result;
        }

        /// <summary>
        /// Clears this class's own state before the base reset; fieldNames and fieldValues are not
        /// touched here.
        /// </summary>
        public override void ResetState()
        {
            results = new ConnectionList();
            RequestBody = new MessageBuilder();
            base.Document.Clear();
            base.ResetState();
        }

        /// <summary>
        /// Read through the "QueueAggregate" session parameter. It gives the BuildRequest header,
        /// then any RequestBody text, then the footer.
        /// </summary>
        internal string GetXChildCount()
        {
            string result = ((QbConnection)this).BuildRequest() + RequestBody.e() + ((QbConnection)this).GetRequestFooter();
            return result;
        }

        /// <summary>
        /// Handles a full &lt;QBXML&gt; reply in order: parse it; check the sign-on ticket reply
        /// when a final session ticket is held; reject with status 511 a message set that carries a
        /// messageSetStatusCode attribute; then run ParseResults(false).
        /// </summary>
        private void ParseForReturnedObject(string response)
        {
            try
            {
                base.Document.Clear();
                base.Document.SetKeepTree(true);
                base.Document.Parse(response);
            }
            catch (QbException)
            {
                throw new QbStatusException(901, "Internal error in XML Parser (ParseForReturnedObject)");
            }
            // An empty qboeFinalSessionTicket skips the sign-on check. Otherwise, any exception
            // that ParseReturnedObject returns for the SignonTicketRs path is thrown.
            bool flag = !this.qboeFinalSessionTicket.Equals("");
            if (flag)
            {
                QbException ex = ParseReturnedObject(base.Document, -1, "/QBXML/SignonMsgsRs/SignonTicketRs");
                flag = ex != null;
                if (flag)
                {
                    throw ex;
                }
            }
            try
            {
                base.Document.SelectPath("/QBXML/QBXMLMsgsRs");
            }
            catch (QbException)
            {
                throw new QbStatusException(901, "Internal error in XML Parser (ParseForReturnedObject)");
            }

            // Only whether the attribute is present is tested; its value is never read.
            int num = base.Document.GetAttributeCount();
            for (int i = 0; i < num; i++)
            {
                flag = base.Document.GetAttributeName(i).Equals("messageSetStatusCode");
                if (flag)
                {
                    throw new QbStatusException(511, "The QBRequestId has been used previously for another request. Please use a different Id.");
                }
            }
            // Passing false keeps per-message error replies as entries in results instead of
            // throwing, so one failed message does not hide the others.
            ParseResults(false);
        }

        /// <summary>
        /// Maps a reply element name to a label. Prefixes are tested before suffixes, so the order
        /// of the checks decides which label a name gets.
        /// </summary>
        private string GetObjectType(string elementName)
        {
            // ItemAssembliesCanBuild starts with "Item" but is excluded here so it reaches the
            // QBObject group below; "ItemInventoryRet" gives "Item".
            bool flag = elementName.StartsWith("Item") && !elementName.StartsWith("ItemAssembliesCanBuild");
            string result;
            if (flag)
            {
                result = "Item";
            }
            else
            {
                flag = elementName.StartsWith("CreditCardCharge");
                if (flag)
                {
                    result = "CCCharge";
                }
                else
                {
                    flag = elementName.StartsWith("CreditCardCredit");
                    if (flag)
                    {
                        result = "CCCredit";
                    }
                    else
                    {
                        // These prefixes win over every suffix rule, so "ClassQueryRs" gives
                        // "QBLists", not "Class".
                        flag = elementName.StartsWith("Class") || elementName.StartsWith("CustomerType") || elementName.StartsWith("JobType") || elementName.StartsWith("PaymentMethod") || elementName.StartsWith("PayrollItemWage") || elementName.StartsWith("SalesTaxCode") || elementName.StartsWith("ShipMethod") || elementName.StartsWith("SalesRep") || elementName.StartsWith("VendorType");
                        if (flag)
                        {
                            result = "QBLists";
                        }
                        else
                        {
                            flag = elementName.StartsWith("BillToPay") || elementName.StartsWith("ItemAssembliesCanBuild") || elementName.StartsWith("ListDeleted") || elementName.StartsWith("ReceivePaymentToDeposit") || elementName.StartsWith("Preferences") || elementName.StartsWith("SalesTaxPaymentCheck") || elementName.StartsWith("TxnDeleted");
                            if (flag)
                            {
                                result = "QBObject";
                            }
                            else
                            {
                                // "CustomerQueryRs" loses its seven-character suffix and gives
                                // "Customer".
                                flag = elementName.EndsWith("QueryRs");
                                if (flag)
                                {
                                    result = HttpText.Slice(elementName, 0, elementName.Length - "QueryRs".Length);
                                }
                                else
                                {
                                    // Both suffixes are five characters long, so "InvoiceAddRs"
                                    // and "InvoiceModRs" both give "Invoice".
                                    flag = elementName.EndsWith("AddRs") || elementName.EndsWith("ModRs");
                                    if (flag)
                                    {
                                        result = HttpText.Slice(elementName, 0, elementName.Length - 5);
                                    }
                                    else
                                    {
                                        // "CustomerRet" gives "Customer". A name that matches no
                                        // rule, such as "TxnDelRs", is returned unchanged.
                                        flag = elementName.EndsWith("Ret");
                                        if (flag)
                                        {
                                            result = HttpText.Slice(elementName, 0, elementName.Length - 3);
                                        }
                                        else
                                        {
                                            result = elementName;
                                        }
                                    }
                                }
                            }
                        }
                    }
                }
            }
            return result;
        }

        private void ParseResults()
        {
            ParseResults(true);
        }

        /// <summary>
        /// Rebuilds results from the current Document. Without a /QBXML/QBXMLMsgsRs element, only
        /// the root is kept, and only when its name ends in "Ret"; otherwise results stays empty.
        /// </summary>
        private void ParseResults(bool throwOnError)
        {
            results = new ConnectionList();
            string text = "/QBXML/QBXMLMsgsRs/";
            bool flag = !base.Document.TrySelectPath(text);
            if (flag)
            {
                base.Document.SelectPath("/");
                flag = base.Document.GetElementName().EndsWith("Ret");
                if (flag)
                {
                    results.Append(new ResponseEntry(GetObjectType(base.Document.GetElementName()), base.Document.GetElementXml()));
                }
            }
            else
            {
                ConnectionList elements = base.Document.GetChildElements();
                for (int i = 0; i < elements.GetCount(); i++)
                {
                    XmlElement element = (XmlElement)elements.GetItem(i);
                    string objectType = GetObjectType(element.GetName());
                    // statusCode must be present and made only of the digits 0 to 9. A missing,
                    // signed or otherwise non-numeric code throws status 901 and leaves results
                    // holding only the messages before it.
                    string text2 = base.Document.FindValueByName(element, "statusCode");
                    flag = text2.Length == 0;
                    if (flag)
                    {
                        throw new QbStatusException(901, "Failure to parse error code");
                    }
                    for (int j = 0; j < text2.Length; j++)
                    {
                        flag = text2[j] < '0' || text2[j] > '9';
                        if (flag)
                        {
                            throw new QbStatusException(901, "Failure to parse error code");
                        }
                    }
                    int num = int.Parse(text2);
                    string statusMessage = base.Document.FindValueByName(element, "statusMessage");
                    // MapStatusException may return null or an exception with code 0, and the
                    // check below treats neither as an error.
                    QbException ex = MapStatusException(num, statusMessage, -1);
                    // A delete reply holds loose fields rather than one object, so its reply
                    // element is kept whole.
                    string text3 = element.GetName().Equals("ListDelRs") || element.GetName().Equals("TxnDelRs") ? base.Document.GetValue(element) : base.Document.GetAltValue(element);
                    // On an error status with throwOnError set, the first failing message throws
                    // and later messages are not parsed. Without it, the entry holds the error
                    // reply wrapped again in a QBXML envelope.
                    flag = ex != null && ex.ReadErrorCode() != 0;
                    if (flag)
                    {
                        flag = throwOnError;
                        if (flag)
                        {
                            throw ex;
                        }
                        text3 = string.Concat(new string[]
                        {
                            "<QBXML><QBXMLMsgsRs>",
                            base.Document.GetValue(element),
                            "</QBXMLMsgsRs></QBXML>"
                        });
                    }
                    try
                    {
                        results.Append(new ResponseEntry(objectType, text3));
                    }
                    catch (QbException)
                    {
                        throw new QbStatusException(901, "Internal error in XML Parser (ParseResults).");
                    }
                }
            }
        }

        /// <summary>
        /// ResetState runs first, so an empty reply leaves results emptied and LastResponse empty.
        /// </summary>
        public override void ProcessXmlResponse(string response)
        {
            ResetState();
            base.LastResponse = response;
            // A reply containing "<QBXML>" takes the full-envelope path; any other non-empty text
            // is treated as a bare element list.
            bool flag = response.IndexOf("<QBXML>") != -1;
            if (flag)
            {
                this.ParseForReturnedObject(response);
            }
            else
            {
                flag = response.Equals("");
                if (flag)
                {
                    return;
                }
                this.HandleResponseDocument(response, false);
            }
        }

        /// <summary>
        /// Reads of ParseResponse, IncludeLineItems and IncludeLinkedTxns return the flag as "True"
        /// or "False". Writes store GetBoolValue and return Constants.EmptyValue. A write of
        /// QueueAggregate, and every other name, goes to the base class.
        /// </summary>
        protected internal override string GetSessionParameter(ConfigSource property)
        {
            bool flag = property.NameEquals("QueueAggregate");
            string result;
            if (flag)
            {
                flag = property.IsRead();
                if (flag)
                {
                    result = this.GetXChildCount();
                    return result;
                }
                result = base.GetSessionParameter(property);
            }
            else
            {
                flag = property.NameEquals("ParseResponse");
                if (flag)
                {
                    flag = property.IsRead();
                    if (flag)
                    {
                        result = string.Concat((parseResponse));
                    }
                    else
                    {
                        parseResponse = property.GetBoolValue();
                        result = Constants.EmptyValue;
                    }
                }
                else
                {
                    flag = property.NameEquals("IncludeLineItems");
                    if (flag)
                    {
                        flag = property.IsRead();
                        if (flag)
                        {
                            result = string.Concat((includeLineItems));
                        }
                        else
                        {
                            includeLineItems = property.GetBoolValue();
                            result = Constants.EmptyValue;
                        }
                    }
                    else
                    {
                        flag = property.NameEquals("IncludeLinkedTxns");
                        if (flag)
                        {
                            flag = property.IsRead();
                            if (flag)
                            {
                                result = string.Concat((includeLinkedTxns));
                            }
                            else
                            {
                                includeLinkedTxns = property.GetBoolValue();
                                result = Constants.EmptyValue;
                            }
                        }
                        else
                        {
                            result = base.GetSessionParameter(property);
                        }
                    }
                }
            }
            return result;
        }

        protected internal override void ThrowUpdateNotSupported()
        {
        }
    }
}
