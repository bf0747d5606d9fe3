/*
 * Builds request XML for record searches, sends it through the inherited connection, and turns the
 * reply into a list of records, each with an ID, a name and its raw XML. A caller sets QueryType,
 * Criteria and options through the setters or GetSessionParameter, then calls RunSearch. RunSearch
 * calls CloseSession to build the request and ParseResponse to fill Results, iteratorId and
 * remainingCount. When a reply reports remaining records, IterateSearch sends a continuation
 * request with the stored iterator ID and replaces Results with the next batch. The nested
 * SearchResponseHandler first reads the status code from the head of the reply, then takes parser
 * callbacks and copies each matching record element into a buffer.
 */
using System;
using System.Diagnostics;

namespace QbXml.Transactions
{
	/// <summary>
	/// Holds one search's settings, its last request and response text, and the iterator state that
	/// RunSearch hands on to IterateSearch.
	/// </summary>
	internal sealed class QueryRequestBuilder : QbConnection
	{
        #region "Internal Variables"

        internal int QueryType = 0; // The specific QueryType defined internally
        /// <summary>
        /// Records from the latest parsed reply, one NameTriple per record. ParseResponse assigns a
        /// new list on each parse, so a reference taken earlier from GetResults keeps the older
        /// batch.
        /// </summary>
        protected internal ConnectionList Results;
        /// <summary>
        /// Filter values read by the Build*Filters methods under their own getter names. For
        /// example, GetCategory carries the reference number, and GetCurrencyRef and GetTaxCodeRef
        /// carry the transaction date bounds.
        /// </summary>
        internal AccountRecord Criteria = new AccountRecord();

        #endregion

        #region "Private Variables"
        private int maxReturned = 0;            // Maximum number of results returned per request
        /// <summary>
        /// 0 sends each built request; 1 only builds it and stores it in requestXml. SetRequestMode
        /// rejects any other value.
        /// </summary>
        private int requestMode;                // Request mode

        /// <summary>
        /// Stem used when QueryType, or the item type for QueryType 18, has no fixed element name.
        /// For example, QueryType 100 with "BuildAssembly" gives "BuildAssemblyQueryRq".
        /// </summary>
        private string elementName;
        /// <summary>
        /// Iterator ID taken from the last parsed reply and echoed in IterateSearch's iteratorID
        /// attribute. CloseSession clears it.
        /// </summary>
        private string iteratorId;
        /// <summary>
        /// Last request built by RunSearch or IterateSearch. It is kept even in request mode 1,
        /// when nothing is sent.
        /// </summary>
        private string requestXml;
        /// <summary>
        /// Last reply text. Only RunSearch stores it, and only after ParseResponse has returned
        /// without throwing.
        /// </summary>
        private string responseXml;
        /*
         * Should reference numbers be matched case-sensitively?
         */
        private bool refNumberCaseSensitive = false;
        /*
         * Should linked transactions be included in the results?
         */
        private bool includeLinkedTxns = false;
        /*
         * Should a transaction query include line item details?
         */
        private bool lineItemsEnabled = true;
        /*
         * Should entity filters also match child entities?
         */
        private bool findWithChildren = false;
        /*
         * Should an iterative query be used
         */        
        private bool iterateResults = true;
        /*
         * Indicates how many more results may be available
         */
        private int remainingCount = 0;
        /*
         * Should only IDs and names be returned?
         */
        private bool retrieveNamesOnly = false;
        /*
         * Should component line items be returned for build assemblies?
         */
        private bool includeComponentLineItems = true;
        /*
         * The name of the date range filter element to use for TxnDate queries.
         */
        private string txnDateRangeFilterName = "TxnDateRangeFilter";
        /*
         * The name of the date range filter element to use for ModifiedDate queries.
         */
        private string modifiedDateRangeFilterName = "ModifiedDateRangeFilter";
        #endregion

        #region "Constructors"
        /// <summary>
        /// Listener is assigned only when the object is a SearchHostBase; any other value is
        /// ignored. ResetState then puts every search field at its default.
        /// </summary>
        public QueryRequestBuilder(object listener, object owner) : base(owner)
        {
            if (listener is SearchHostBase)
                this.Listener = (SearchHostBase)listener;
            ResetState();
        }
        /// <summary>
        /// Restores options, iterator state, Results and Criteria to their defaults. The two
        /// date-range wrapper names keep whatever the settings last gave them.
        /// </summary>
        internal void ResetState()
        {
            this.requestMode = 0;
            this.requestXml = "";
            this.responseXml = "";
            this.iterateResults = true;
            this.iteratorId = "";
            this.remainingCount = 0;
            this.refNumberCaseSensitive = false;
            this.includeLinkedTxns = false;
            this.lineItemsEnabled = true;
            this.QueryType = 0;
            this.maxReturned = 0;
            this.elementName = "";
            this.findWithChildren = false;
            // New list and criteria objects are created rather than cleared, so objects handed out
            // earlier by GetResults or GetCriteria are left as they were.
            this.Results = new ConnectionList();
            this.Criteria = new AccountRecord();
            this.retrieveNamesOnly = false;
			this.includeComponentLineItems = true;
        }
        #endregion

        #region "Public Methods"
        /// <summary>
        /// Stores the value as iteratorId. ParseResponse and the IteratorId setting both write the
        /// iterator ID through here.
        /// </summary>
        public void SetConnectionString(string value)
        {
            this.iteratorId = value;
        }
        public void SetRemainingCount(int value)
        {
            this.remainingCount = value;
        }
        public void SetIncludeLinkedTxns(bool value)
        {
            this.includeLinkedTxns = value;
        }
        public void SetLineItemsEnabled(bool value)
        {
            this.lineItemsEnabled = value;
        }
        public void SetQueryType(int value)
        {
            this.QueryType = value;
        }
        /// <summary>
        /// 0 means the first request has no MaxReturned element and no iterator start. Any nonzero
        /// value is written into the request as given.
        /// </summary>
        public void SetMaxReturned(int value)
        {
            this.maxReturned = value;
        }
        public void SetIterateResults(bool value)
        {
            this.iterateResults = value;
        }
        public void SetElementName(string value)
        {
            this.elementName = value;
        }
        public void SetRetrieveNamesOnly(bool value)
        {
            this.retrieveNamesOnly = value;
        }
        /// <summary>
        /// Only 0 and 1 are accepted. Anything else throws status 832 and leaves the previous mode
        /// in place.
        /// </summary>
        public void SetRequestMode(int value)
        {
            if (value != 1 && value != 0)
            {
                throw new QbStatusException(832, "Invalid request mode.");
            }
            this.requestMode = value;
        }
        public string GetIteratorId()
        {
            string a = this.iteratorId;

            return a;
        }
        public int GetRemainingCount()
        {
            int a = this.remainingCount;

            return a;
        }
        public bool IsLineItemsEnabled()
        {
            bool a = this.lineItemsEnabled;

            return a;
        }
        public int GetMaxReturned()
        {
            int a = this.maxReturned;

            return a;
        }
        public ConnectionList GetResults()
        {
            ConnectionList a = this.Results;

            return a;
        }
        /// <summary>
        /// Returns the iterateResults flag.
        /// </summary>
        public bool ResetMessageSetId()
        {
            bool a = this.iterateResults;

            return a;
        }
        public AccountRecord GetCriteria()
        {
            AccountRecord a = this.Criteria;

            return a;
        }
        /// <summary>
        /// Returns the retrieveNamesOnly flag. CloseSession and IterateSearch leave out OwnerID
        /// when it is true.
        /// </summary>
        public bool GetCompanyFileName()
        {
            bool a = this.retrieveNamesOnly;

            return a;
        }
        /// <summary>
        /// Returns the includeComponentLineItems flag, which is written as true or false in
        /// IncludeComponentLineItems for BuildAssembly queries.
        /// </summary>
        public bool GetDllVersion()
        {
            bool a = this.includeComponentLineItems;

            return a;
        }
        /// <summary>
        /// Rejects a search before any XML is built. QueryType 0 throws 201, and the version-gated
        /// types throw 752 when IsVersionSupported fails for the version in the message. Values not
        /// listed, such as 1 or 3 through 13, pass without checks. Example: QueryType 14 with
        /// IsVersionSupported("2.1") false throws 752.
        /// </summary>
        private void ValidateQueryType()
        {
            switch (this.QueryType)
            {                
                case 0:
                    throw new QbStatusException(201, "QueryType must be specified prior to search.");
                case 2:
                case 15:
                case 17:
                case 18:
                case 19:
                case 23:
                case 24:
				case 25:
				case 26:
				case 27:
				case 28:
				case 29:
				case 30:
				case 31:
                case 100:
                case 101:
                    break;
				case 22:
					bool j = this.IsVersionSupported("4.0");
					if (!j)
					{
						throw new QbStatusException(752, "QBXMLVersion must be 4.0 or greater for a Price Level search.");
					}
                    break;
                case 14:
					bool i = this.IsVersionSupported("2.1");
					if (!i)
					{
						throw new QbStatusException(752, "QBXMLVersion must be 2.1 or greater for a Sales Order search.");
					}
                    break;
                case 20:
				case 21:
				case 32:
				case 34:
				case 36:
				case 37:
				case 38:
				case 40:
				case 41:
				case 42:
					bool h = this.IsVersionSupported("2.0");
					if (!h)
					{
						throw new QbStatusException(752, "QBXMLVersion must be 2.0 or greater for this QueryType.");
					}
                    break;
                case 33:
					bool g = this.IsVersionSupported("5.0");
					if (!g)
					{
						throw new QbStatusException(752, "QBXMLVersion must be 5.0 or greater for an Item Assemblies Can Build search.");
					}
                    break;
				case 16:
				case 35:
					bool e = this.IsVersionSupported("1.1");
					if (!e)
					{
						throw new QbStatusException(752, "QBXMLVersion must be 1.1 or greater for this QueryType.");
					}
                    break;
                case 39:
					bool d = this.IsVersionSupported("3.0");
					if (!d)
					{
						throw new QbStatusException(752, "QBXMLVersion must be 3.0 or greater for this QueryType.");
					}
                    break;
                case 43:
					bool c = this.IsVersionSupported("6.0");
					if (!c)
					{
						throw new QbStatusException(752, "QBXMLVersion must be 6.0 or greater for this QueryType.");
					}
                    break;
                default:
                    break;
            }
        }
        /// <summary>
        /// Decides whether the first request opens an iterator. Four conditions must all hold:
        /// version 5.0, iterateResults on, maxReturned above 0, and an empty reference number in
        /// Criteria.GetCategory. A reference-number lookup is sent without MaxReturned. Example:
        /// QueryType 4 with maxReturned 50 and no reference gives true; the same with maxReturned 0
        /// gives false.
        /// </summary>
        private bool UseIteratorStart()
        {
            bool a;

            bool c = this.IsVersionSupported("5.0") && this.iterateResults && this.GetMaxReturned() > 0 && this.Criteria.GetCategory().Equals("");
            if (c)
            {
                // These QueryTypes never get iterator="Start" on the first request, and
                // IterateSearch refuses them.
                switch (this.QueryType)
                {
                    case 2:
                    case 19:
					case 22:
					case 23:
					case 24:
					case 25:
					case 26:
					case 27:
					case 28:
					case 29:
					case 30:
					case 31:
                    case 32:
                    case 33:
					case 34:
					case 35:
					case 36:
					case 38:
					case 42:
                        a=false;
                        break;
                    default:
                        a=true;
                        break;
                }
            }
            else
            {
                a=false;
            }
            return a;
        }

        /// <summary>
        /// Builds the complete first-request XML for the current QueryType without sending it;
        /// RunSearch and the SearchAggregate setting call it. Filters come from exactly one
        /// builder, chosen in the order below. That order means QueryTypes 15 and 43 never reach
        /// the name or transaction builders.
        /// </summary>
        public string CloseSession()
        {
            // Ensure we have a valid query request.
            this.ValidateQueryType();

            // Clear all variables that we're not dealing with.
            this.iteratorId="";
            this.remainingCount = 0;

            // Initialize the query request
            string XmlResult = this.BuildMessage(3);
            // Build the QueryRq tag.
            XmlResult += "<" + this.GetRequestElementName();
            // Specify an iterater query if needed.            
            if (UseIteratorStart())
            {
                // Only the first request uses "Start"; IterateSearch sends "Continue" along with
                // the ID returned here.
                XmlResult += " iterator=\"Start\"";
            }
            XmlResult += ">";

            // Add in any custom filters the user has specified.
            if (this.QueryType == 15)
            {
                XmlResult += BuildTimeTrackingFilters();
            }
            else if (this.QueryType == 43)
            {
                // Mileage queries only take MaxReturned and the date range filters.
                XmlResult += BuildMileageFilters();
            }
            else if (this.UsesNameFilter())
            {
                XmlResult += BuildListFilters();
            }
            else if (this.IsTransactionQuery())
            {
                XmlResult += BuildTransactionFilters();
            }
            else
            {
                // Catches the remaining types. Only 32, 33, 34 and 38 produce content there, so
                // types such as 35 or 36 get a query element with no filters.
                XmlResult += BuildTypeSpecificFilters();
            }

            // Add the OwnerID element where allowed; a version of 2.0 or greater is required.
            if (this.IsVersionSupported("2.0"))
            {
                // OwnerID is written only when HasOnlineTickets and the names-only flag (read via
                // GetCompanyFileName) are both false.
                if (!this.HasOnlineTickets() && !this.GetCompanyFileName())
                {
                    // These query types do not take an OwnerID element.
                    if (!(this.QueryType == 15 || this.QueryType == 100 || this.QueryType == 101 || this.QueryType == 22 || this.QueryType ==23 || this.QueryType == 24 || this.QueryType ==25 || this.QueryType ==26 || this.QueryType ==27 || this.QueryType ==28 ||
                            this.QueryType ==29 || this.QueryType ==30 || this.QueryType ==31 || this.QueryType ==34 || this.QueryType ==38 || this.QueryType == 32 || this.QueryType == 33 || this.QueryType == 35 || this.QueryType == 36 || this.QueryType == 43))
                    {
                        XmlResult += "<OwnerID>0</OwnerID>";
                    }
                }
            }

            // Close the query request
            XmlResult += "</" + this.GetRequestElementName() + ">";
            // BuildMessage(3) supplies the text placed before the query element, and
            // GetRequestFooter the text placed after it.
            XmlResult += this.GetRequestFooter();
            
            return XmlResult;
        }
        /// <summary>
        /// Runs the first request of a search. A null Criteria throws 201 before anything is built.
        /// In request mode 1 the XML stays in requestXml and nothing is sent; otherwise the reply
        /// is parsed into Results and iterator state, then stored.
        /// </summary>
        public void RunSearch()
        {
            if (this.Criteria == null)
            {
                throw new QbStatusException(201, "You must set the SearchCriteria.");
            }
            // Construct the query.
            this.requestXml = this.CloseSession();

            // Should we send the request to QuickBooks.
            if (this.requestMode == 1)
            {
                // Return the XML as is (in Request mode)
                return;
            }
            else
            {
                // Send the request to QuickBooks and retrieve the Response
                string XmlResponse = this.SendRequest(this.requestXml);

                // Report that the response is being parsed.
                this.NotifyStatusText("Parsing XML Response.");

                // Parse the XML result
                this.ParseResponse(XmlResponse);
                // Stored after parsing, so a reply that ParseResponse rejects with an exception is
                // not kept in responseXml.
                this.responseXml = XmlResponse;
            }
        }
        /// <summary>
        /// Maps QueryType to the stem used for both the request and response names; for example, 4
        /// gives "Invoice" and 43 gives "VehicleMileage". QueryType 18 picks an item stem from
        /// Criteria.GetItemType. Unmapped values fall back to elementName, including 100, 101 and
        /// unknown item types, so elementName must be set for them.
        /// </summary>
        private string GetBaseElementName()
        {
            string a;

            switch (this.QueryType)
            {
                case 1:
                    a = "Vendor";
                    break;
                case 2:
                    a = "Employee";
                    break;
                case 3:
                    a = "Bill";
                    break;
                case 4:
                    a = "Invoice";
                    break;
                case 5:
                    a = "CreditMemo";
                    break;
                case 6:
                    a = "VendorCredit";
                    break;
                case 7:
                    a = "SalesReceipt";
                    break;
                case 8:
                    a = "PurchaseOrder";
                    break;
                case 9:
                    a = "Check";
                    break;
                case 10:
                    a = "CreditCardCredit";
                    break;
                case 11:
                    a = "CreditCardCharge";
                    break;
                case 12:
                    a = "Customer";
                    break;
                case 13:
                    a = "Estimate";
                    break;
                case 14:
                    a = "SalesOrder";
                    break;
                case 15:
                    a = "TimeTracking";
                    break;
                case 16:
                    a = "ReceivePayment";
                    break;
                case 17:
                    a = "JournalEntry";
                    break;
                case 18:
                    // The request stem depends on the item type, but the response side always uses
                    // the "Item*Ret" pattern for QueryType 18. Every Item...Ret record is
                    // therefore captured, whichever stem was requested.
                    switch (this.Criteria.GetItemType())
                    {
                        case 0:
                            a = "Item";
                            break;
                        case 1:
                            a = "ItemService";
                            break;
                        case 2:
                            a = "ItemInventory";
                            break;
                        case 3:
                            a = "ItemNonInventory";
                            break;
                        case 4:
                            a = "ItemPayment";
                            break;
                        case 5:
                            a = "ItemDiscount";
                            break;
                        case 6:
                            a = "ItemSalesTax";
                            break;
                        case 7:
                            a = "ItemSubtotal";
                            break;
                        case 8:
                            a = "ItemOtherCharge";
                            break;
                        case 9:
                            a = "ItemInventoryAssembly";
                            break;
                        case 10:
                            a = "ItemGroup";
                            break;
                        case 11:
                            a = "ItemSalesTaxGroup";
                            break;
                        default:
                            a = this.elementName;
                            break;
                    }
                    break;
                case 19:
                    a = "Account";
                    break;
                case 20:
                    a = "Deposit";
                    break;
                case 21:
                    a = "InventoryAdjustment";
                    break;
                case 22:
					a = "PriceLevel";
                    break;
                case 23:
                    a = "Class";
                    break;
                case 24:
                    a = "CustomerType";
                    break;
                case 25:
                    a = "JobType";
                    break;
                case 26:
                    a = "PaymentMethod";
                    break;
                case 27:
                    a = "PayrollItemWage";
                    break;
                case 28:
                    a = "SalesTaxCode";
                    break;
                case 29:
                    a = "ShipMethod";
                    break;
                case 30:
                    a = "SalesRep";
                    break;
                case 31:
                    a = "VendorType";
                    break;
                case 32:
                    a = "BillToPay";
                    break;
                case 33:
					a = "ItemAssembliesCanBuild";
                    break;
                case 34:
					a = "ListDeleted";
                    break;
                case 35:
					a = "Preferences";
                    break;
				case 36:
					a = "ReceivePaymentToDeposit";
                    break;
				case 37:
					a = "SalesTaxPaymentCheck";
                    break;
				case 38:
					a = "TxnDeleted";
                    break;
				case 39:
					a = "ItemReceipt";
                    break;
				case 40:
					a = "BillPaymentCheck";
                    break;
				case 41:
					a = "BillPaymentCreditCard";
                    break;
				case 42:
					a = "Charge";
                    break;
				case 43:
					a = "VehicleMileage";
                    break;
                default:
                    a=this.elementName;
                    break;
            }

            return a;
        }
        /// <summary>
        /// Name of the record element the response handler waits for, e.g. "InvoiceRet" for
        /// QueryType 4.
        /// </summary>
        private string GetResponseElementName()
        {
            string a;
            if (this.QueryType == 18)
            {
                // Wildcard form that MatchesRequestName accepts for any element beginning with
                // "Item" and ending with "Ret".
                a="Item*Ret";
            }
            else
            {
                a=this.GetBaseElementName() + "Ret";
            }
            return a;
        }
        /// <summary>
        /// Example: QueryType 19 gives "AccountQueryRq".
        /// </summary>
        private string GetRequestElementName()
        {
            string a = this.GetBaseElementName() + "QueryRq";
            return a;
        }
        #endregion

        #region "Private Methods"

        /// <summary>
        /// True for QueryTypes 1, 2, 12, 18, 19, 22 through 31, and 101. CloseSession sends these
        /// to BuildListFilters.
        /// </summary>
        internal bool UsesNameFilter()
        {
            bool a = ((this.QueryType==12) || (this.QueryType==1) || (this.QueryType==2) || (this.QueryType==101) || (this.QueryType==18) || (this.QueryType==22) || (this.QueryType==23) || (this.QueryType==24) ||
                    (this.QueryType==25) || (this.QueryType==26) || (this.QueryType==27) || (this.QueryType==28) || (this.QueryType==29) || (this.QueryType==30) ||
                    (this.QueryType==31) || (this.QueryType==19));
            return a;
        }
        /// <summary>
        /// True for the types CloseSession sends to BuildTransactionFilters. IterateSearch also
        /// uses it to decide whether to repeat IncludeLineItems and IncludeLinkedTxns. Type 100 is
        /// listed here while 101 is a list type, so the same elementName fallback is filtered
        /// differently depending on which of the two is set.
        /// </summary>
        internal bool IsTransactionQuery()
        {
            bool a;
            switch (this.QueryType)
            {
                case 3:
                case 4:
                case 5:
                case 6:
                case 7:
                case 8:
                case 9:
                case 10:
                case 11:
                case 13:
                case 14:
                case 16:
                case 17:
                case 20:
                case 21:
                case 37:
                case 39:
                case 40:
                case 41:
                case 42:
                case 100:   
                    a=true;
                    break;
                default:
                    a=false;
                    break;
            }
            return a;
        }
        /// <summary>
        /// Writes a wrapper element, named by modifiedDateRangeFilterName, when either bound is
        /// set. Criteria.GetCreatedTime fills FromModifiedDate and GetModifiedTime fills
        /// ToModifiedDate. Example: with only GetModifiedTime set, the wrapper holds just
        /// ToModifiedDate; with neither set, the result is "".
        /// </summary>
        private string BuildModifiedDateFilter()
        {
            string a = "";
            if (!this.Criteria.GetCreatedTime().Equals("") || !this.Criteria.GetModifiedTime().Equals(""))
            {
                a += "<" + this.modifiedDateRangeFilterName + ">";
                if (!this.Criteria.GetCreatedTime().Equals(""))
                {
                    a = a + "<FromModifiedDate>" + this.Criteria.GetCreatedTime() + "</FromModifiedDate>";
                }
                if (!this.Criteria.GetModifiedTime().Equals(""))
                {
                    a = a + "<ToModifiedDate>" + this.Criteria.GetModifiedTime() + "</ToModifiedDate>";
                }
                a = a + "</" + this.modifiedDateRangeFilterName + ">";
            }
            return a;
        }
        /// <summary>
        /// Same pattern for transaction dates. Criteria.GetCurrencyRef supplies FromTxnDate and
        /// GetTaxCodeRef supplies ToTxnDate, inside the element named by txnDateRangeFilterName.
        /// The result is "" when both are empty.
        /// </summary>
        private string BuildTxnDateFilter()
        {
            string a = "";
            if (!this.Criteria.GetCurrencyRef().Equals("") || !this.Criteria.GetTaxCodeRef().Equals(""))
            {
                a += "<" + this.txnDateRangeFilterName + ">";
                if (!this.Criteria.GetCurrencyRef().Equals(""))
                {
                    a = a + "<FromTxnDate>" + this.Criteria.GetCurrencyRef() + "</FromTxnDate>";
                }
                if (!this.Criteria.GetTaxCodeRef().Equals(""))
                {
                    a = a + "<ToTxnDate>" + this.Criteria.GetTaxCodeRef() + "</ToTxnDate>";
                }
                a = a + "</" + this.txnDateRangeFilterName + ">";
            }
            return a;
        }
        /// <summary>
        /// Filters for QueryType 15: MaxReturned when nonzero, then both date ranges. After those
        /// come a TimeTrackingEntityFilter by FullName from GetDebitBalance and another by ListID
        /// from GetCreditBalance, each added only when its value is non-empty.
        /// </summary>
        private string BuildTimeTrackingFilters()
        {
            string a = "";
            if (this.maxReturned != 0)
            {
                a = a + "<MaxReturned>" + this.maxReturned + "</MaxReturned>";
            }
            a += this.BuildModifiedDateFilter();
            a += this.BuildTxnDateFilter();
            if (!this.Criteria.GetDebitBalance().Equals(""))
            {
                a = a + "<TimeTrackingEntityFilter><FullName>" + XmlTextCodec.Escape(this.Criteria.GetDebitBalance()) + "</FullName></TimeTrackingEntityFilter>";
            }
            if (!this.Criteria.GetCreditBalance().Equals(""))
            {
                a = a + "<TimeTrackingEntityFilter><ListID>" + XmlTextCodec.Escape(this.Criteria.GetCreditBalance()) + "</ListID></TimeTrackingEntityFilter>";
            }
            return a;
        }
        /// <summary>
        /// QueryType 43 takes only MaxReturned and the two date ranges; no other Criteria field is
        /// read.
        /// </summary>
        private string BuildMileageFilters()
        {
            string a = "";
            if (this.maxReturned != 0)
            {
                a = a + "<MaxReturned>" + this.maxReturned + "</MaxReturned>";
            }
            a += this.BuildModifiedDateFilter();
            a += this.BuildTxnDateFilter();
            return a;
        }
        /// <summary>
        /// Filters for list-type queries. Unlike transaction queries, the modified-date bounds go
        /// in as bare FromModifiedDate and ToModifiedDate elements with no wrapper. At most one
        /// name filter is written, chosen by the precedence below.
        /// </summary>
        private string BuildListFilters()
        {
            string a = "";
            if (this.maxReturned != 0)
            {
                a = a + "<MaxReturned>" + this.maxReturned + "</MaxReturned>";
            }

			// ActiveStatus values 1, 2 and 3 map to ActiveOnly, InactiveOnly and All. Any other
			// value, such as 0, writes no element.
			if (this.Criteria.GetActiveStatus() == 1)
			{
				a += "<ActiveStatus>ActiveOnly</ActiveStatus>";
			}
			
			if (this.Criteria.GetActiveStatus() == 2)
			{
				a += "<ActiveStatus>InactiveOnly</ActiveStatus>";
			}
	
			if (this.Criteria.GetActiveStatus() == 3)
	        {
				a += "<ActiveStatus>All</ActiveStatus>";
			}

            if (!this.Criteria.GetCreatedTime().Equals(""))
            {
                a = a + "<FromModifiedDate>" + this.Criteria.GetCreatedTime() + "</FromModifiedDate>";
            }

            if (!this.Criteria.GetModifiedTime().Equals(""))
            {
                a = a + "<ToModifiedDate>" + this.Criteria.GetModifiedTime() + "</ToModifiedDate>";
            }
            // Precedence: GetDescription gives Contains, else GetParentRef gives StartsWith, else
            // GetParentFullName gives EndsWith. Failing those, a NameRangeFilter is built from
            // GetFullName and GetAccountNumber. Example: a description and a full name both set
            // yield only the Contains filter.
            if (!this.Criteria.GetDescription().Equals(""))
            {
                a = a + "<NameFilter><MatchCriterion>Contains</MatchCriterion><Name>" + XmlTextCodec.Escape(this.Criteria.GetDescription()) + "</Name></NameFilter>";
            }
            else if (!this.Criteria.GetParentRef().Equals(""))
            {
                a = a + "<NameFilter><MatchCriterion>StartsWith</MatchCriterion><Name>" + XmlTextCodec.Escape(this.Criteria.GetParentRef()) + "</Name></NameFilter>";
            }
            else if (!this.Criteria.GetParentFullName().Equals(""))
            {
                a = a + "<NameFilter><MatchCriterion>EndsWith</MatchCriterion><Name>" + XmlTextCodec.Escape(this.Criteria.GetParentFullName()) + "</Name></NameFilter>";
            }
            else if (!this.Criteria.GetFullName().Equals("") || !this.Criteria.GetAccountNumber().Equals(""))
            {
                a += "<NameRangeFilter>";
                if (!this.Criteria.GetFullName().Equals(""))
                {
                    a = a + "<FromName>" + XmlTextCodec.Escape(this.Criteria.GetFullName()) + "</FromName>";
                }
                if (!this.Criteria.GetAccountNumber().Equals(""))
                {
                    a = a + "<ToName>" + XmlTextCodec.Escape(this.Criteria.GetAccountNumber()) + "</ToName>";
                }
                a += "</NameRangeFilter>";
            }
            // Process Account Filters
            if (this.QueryType == 19)
            {
                // An account type of 0 writes no filter; any other value writes the text from
                // GetAccountTypeName.
                if (this.Criteria.GetAccountType() != 0)
                {
                    a = a + "<AccountType>" + this.Criteria.GetAccountTypeName() + "</AccountType>";
                }
            }
            // Process Currency Filters
            if (this.IsVersionSupported("8.0"))
            {
                if (this.Criteria.GetExternalGuid().Length > 0)
                {
                    a = a + "<CurrencyFilter><ListID>" + XmlTextCodec.Escape(this.Criteria.GetExternalGuid()) + "</ListID></CurrencyFilter>";
                }
                else if (this.Criteria.GetCashFlowCategory().Length > 0)
                {
                    a = a + "<CurrencyFilter><FullName>" + XmlTextCodec.Escape(this.Criteria.GetCashFlowCategory()) + "</FullName></CurrencyFilter>";
                }
            }
            // Process Balance Filters
            if (this.QueryType == 12 || this.QueryType == 1)
            {
                if (this.Criteria.GetBalance().Length > 0 && this.Criteria.GetTotalBalance().Length > 0)
                {
                    throw new QbStatusException(501, "Only one of TotalBalanceMinimum and TotalBalanceMaximum may be specified");
                }
                if (this.Criteria.GetBalance().Length > 0)
                {
                    a = a + "<TotalBalanceFilter><Operator>GreaterThanEqual</Operator><Amount>" + this.Criteria.GetBalance() + "</Amount></TotalBalanceFilter>";
                }
                if (this.Criteria.GetTotalBalance().Length > 0)
                {
                    a = a + "<TotalBalanceFilter><Operator>LessThanEqual</Operator><Amount>" + this.Criteria.GetTotalBalance() + "</Amount></TotalBalanceFilter>";
                }
            }

            // With names-only on and version 4.0, the reply is limited to ListID, FullName and
            // Name, which the handler's name capture then reads.
            if (this.retrieveNamesOnly && this.IsVersionSupported("4.0"))
            {
                a += "<IncludeRetElement>ListID</IncludeRetElement>";
                a += "<IncludeRetElement>FullName</IncludeRetElement>";
                a += "<IncludeRetElement>Name</IncludeRetElement>";
            }

            return a;
        }
        /// <summary>
        /// Filters for transaction queries, in two modes. A reference number in
        /// Criteria.GetCategory produces a lookup with only the reference and the include flags.
        /// Otherwise MaxReturned, date ranges, entity, account, reference-number and paid-status
        /// filters are written. The include-flag rules at the end of both branches are identical.
        /// </summary>
        private string BuildTransactionFilters()
        {
            string a = "";
            // Process search by refnumber
            if (!this.Criteria.GetCategory().Equals(""))
            {
                // The case-sensitive form needs version 4.0. Without it the build throws 752
                // rather than falling back to the plain form.
                if (this.refNumberCaseSensitive && !(this.IsVersionSupported("4.0")))
                {
                    throw new QbStatusException(752, "QBXMLVersion must be 4.0 or greater to use case-sensitive reference numbers.");
                }
                a += (this.refNumberCaseSensitive) ? "<RefNumberCaseSensitive>" : "<RefNumber>";
                a += XmlTextCodec.Escape(this.Criteria.GetCategory());
                a += (this.refNumberCaseSensitive) ? "</RefNumberCaseSensitive>" : "</RefNumber>";
    
                // Charge queries (42) never get IncludeLineItems. Other types get it only when
                // HasOnlineTickets is false and line items are enabled.
                if (this.QueryType!=42 && !this.HasOnlineTickets() && this.IsLineItemsEnabled())
                {
                    a += "<IncludeLineItems>true</IncludeLineItems>";
                }
    
                // Component line items are requested only when general line items are off and the
                // query is type 100 with elementName "BuildAssembly". The value comes from the
                // includeComponentLineItems flag.
                if (!this.IsLineItemsEnabled() && this.QueryType==100 && this.elementName.Equals("BuildAssembly"))
                {
                    a = a + "<IncludeComponentLineItems>" + ((this.GetDllVersion()) ? "true" : "false") + "</IncludeComponentLineItems>";
                }
    
                if (this.ShouldIncludeLinkedTxns())
                {
                    a += "<IncludeLinkedTxns>true</IncludeLinkedTxns>";
                }
            }
            else
            {
                if (this.maxReturned != 0)
                {
                    a = a + "<MaxReturned>" + this.maxReturned + "</MaxReturned>";
                }
                a += this.BuildModifiedDateFilter();
                a += this.BuildTxnDateFilter();
                // Process Entity filter
                if (!this.Criteria.GetDebitBalance().Equals(""))
                {
                    if (this.findWithChildren)
                    {
                        a = a + "<EntityFilter><FullNameWithChildren>" + XmlTextCodec.Escape(this.Criteria.GetDebitBalance()) + "</FullNameWithChildren></EntityFilter>";
                    }
                    else
                    {
                        a = a + "<EntityFilter><FullName>" + XmlTextCodec.Escape(this.Criteria.GetDebitBalance()) + "</FullName></EntityFilter>";
                    }

                }
                if (!this.Criteria.GetCreditBalance().Equals(""))
                {
                    // Searching by entity ID needs version 2.0; otherwise the build throws 752.
                    if (!(this.IsVersionSupported("2.0")))
                    {
                        throw new QbStatusException(752, "QBXMLVersion must be 2.0 or greater to search by EntityId.");
                    }
                    if (this.findWithChildren)
                    {
                        a = a + "<EntityFilter><ListIDWithChildren>" + XmlTextCodec.Escape(this.Criteria.GetCreditBalance()) + "</ListIDWithChildren></EntityFilter>";
                    }
                    else
                    {
                        a = a + "<EntityFilter><ListID>" + XmlTextCodec.Escape(this.Criteria.GetCreditBalance()) + "</ListID></EntityFilter>";
                    }
                }
                // Process Account filter
                if (!this.Criteria.GetOpeningDebit().Equals(""))
                {
                    a = a + "<AccountFilter><FullName>" + XmlTextCodec.Escape(this.Criteria.GetOpeningDebit()) + "</FullName></AccountFilter>";
                }
                if (!this.Criteria.GetOpeningCredit().Equals(""))
                {
                    a = a + "<AccountFilter><ListID>" + XmlTextCodec.Escape(this.Criteria.GetOpeningCredit()) + "</ListID></AccountFilter>";
                }
                // Process search by RefNumber
                if (!this.Criteria.GetEmail().Equals(""))
                {
                    a = a + "<RefNumberFilter><MatchCriterion>Contains</MatchCriterion><RefNumber>" + XmlTextCodec.Escape(this.Criteria.GetEmail()) + "</RefNumber></RefNumberFilter>";
                }
                else if (!this.Criteria.GetFax().Equals(""))
                {
                    a = a + "<RefNumberFilter><MatchCriterion>StartsWith</MatchCriterion><RefNumber>" + XmlTextCodec.Escape(this.Criteria.GetFax()) + "</RefNumber></RefNumberFilter>";
                }
                else if (!this.Criteria.GetWebsite().Equals(""))
                {
                    a = a + "<RefNumberFilter><MatchCriterion>EndsWith</MatchCriterion><RefNumber>" + XmlTextCodec.Escape(this.Criteria.GetWebsite()) + "</RefNumber></RefNumberFilter>";
                }
                else if (!this.Criteria.GetContactName().Equals("") || !this.Criteria.GetPhone().Equals(""))
                {
                    a += "<RefNumberRangeFilter>";
                    if (!this.Criteria.GetContactName().Equals(""))
                    {
                        a = a + "<FromRefNumber>" + XmlTextCodec.Escape(this.Criteria.GetContactName()) + "</FromRefNumber>";
                    }
                    if (!this.Criteria.GetPhone().Equals(""))
                    {
                        a = a + "<ToRefNumber>" + XmlTextCodec.Escape(this.Criteria.GetPhone()) + "</ToRefNumber>";
                    }
                    a += "</RefNumberRangeFilter>";
                }
                // Paid status applies only to QueryTypes 4, 3 and 42. A value of 2 writes PaidOnly
                // and 3 writes NotPaidOnly; any other value writes nothing.
                if (this.QueryType==4 || this.QueryType==3 || this.QueryType==42)
                {
                    if (this.Criteria.GetPaidStatus() == 2)
                    {
                        a += "<PaidStatus>PaidOnly</PaidStatus>";
                    }
                    if (this.Criteria.GetPaidStatus() == 3)
                    {
                        a += "<PaidStatus>NotPaidOnly</PaidStatus>";
                    }
                }
                if (this.QueryType!=42 && !this.HasOnlineTickets() && this.IsLineItemsEnabled())
                {
                    a += "<IncludeLineItems>true</IncludeLineItems>";
                }
    
                if (!this.IsLineItemsEnabled() && this.QueryType==100 && this.elementName.Equals("BuildAssembly"))
                {
                    a = a + "<IncludeComponentLineItems>" + ((this.GetDllVersion()) ? "true" : "false") + "</IncludeComponentLineItems>";
                }
    
                if (this.ShouldIncludeLinkedTxns())
                {
                    a += "<IncludeLinkedTxns>true</IncludeLinkedTxns>";
                }
            }
            return a;
        }
        /// <summary>
        /// Parses a reply into Results and iterator state. Status codes above 1 go through
        /// MapStatusException and are thrown when the mapped exception has a nonzero error code. A
        /// null mapping or a zero code lets the records be read. The ParseResponse setting also
        /// reaches this method, so a reply obtained without SendRequest can be parsed after
        /// building in request mode 1.
        /// </summary>
        private void ParseResponse(string response)
        {
            // Variable declarations
            QueryRequestBuilder.SearchResponseHandler handler = new QueryRequestBuilder.SearchResponseHandler();

            // A new handler is made for each reply, so its record lists never carry over from an
            // earlier parse.
            handler.SetCheckSignonMessages(this.HasOnlineTickets());
            // ignoreWarnings lets ParseQueryResponse treat sign-on status 530 as success when
            // sign-on messages are checked.
            handler.allowRetry = ignoreWarnings;

            // Process the QBXML.
            int result = handler.ParseQueryResponse(response, this.GetResponseElementName());
            if (result > 1)
            {
                // Map the status code to an exception and raise it if it is an error.
                QbStatusException status = this.MapStatusException(result, handler.ErrorMessage, 4);
                if (status != null)
                {
                    if (status.ReadErrorCode() != 0)
                    {
                        throw status;
                    }
                }
            }

            // Copy our metadata results.
            this.Results = new ConnectionList();
            // The handler's three lists are parallel: entry i of listIds, fullNames and
            // xmlFragments belongs to the same record. The loop count comes from listIds.
            for (int i = 0; i < handler.listIds.GetCount(); i++)
            {
                this.Results.Append(new NameTriple((string)handler.listIds.GetItem(i), (string)handler.fullNames.GetItem(i), (string)handler.xmlFragments.GetItem(i)));
            }

            // Update our iterator information.
            this.SetConnectionString(handler.iteratorIdValue);
            this.SetRemainingCount(handler.remainingCountValue);
        }
        /// <summary>
        /// Handles this class's named settings, reading when IsRead is true and writing otherwise;
        /// unknown names go to the base class. Several names are stored in Criteria fields under
        /// different getter names, which the filter builders then read.
        /// </summary>
        protected internal override string GetSessionParameter(ConfigSource setting)
        {
            string a = "";

            // Feeding a reply through this setting parses it just as RunSearch would. It returns
            // "" and does not set responseXml.
            if (setting.NameEquals("ParseResponse"))
            {
                this.ParseResponse(setting.GetValue());
                a = "";
            }
            else if (setting.NameEquals("SearchAggregate"))
            {
                // Reading returns the request CloseSession builds. That runs ValidateQueryType,
                // which may throw, and clears the iterator state. Writing is ignored.
                if (setting.IsRead())
                {
                    a = this.CloseSession();
                }
                else
                {
                    a = "";
                }
            }
            else if (setting.NameEquals("RefNumberCaseSensitive"))
            {
                if (!setting.IsRead())
                {
                    this.refNumberCaseSensitive = setting.GetBoolValue();
                }
                else
                {
                    a = (this.refNumberCaseSensitive) ? "True" : "False";
                }
            }
            else if (setting.NameEquals("EntityID"))
            {
                if (!setting.IsRead())
                {
                    // Stored as the criteria credit balance. BuildTransactionFilters sends it as
                    // the EntityFilter ListID, and BuildTypeSpecificFilters as the ListID of the
                    // required reference.
                    this.Criteria.SetCreditBalance(setting.GetValue());
                }
                else
                {
                    a = this.Criteria.GetCreditBalance();
                }
            }
            else if (setting.NameEquals("IterateResults"))
            {
                if (!setting.IsRead())
                {
                    this.iterateResults = setting.GetBoolValue();
                }
                else
                {
                    a = (this.iterateResults) ? "True" : "False";
                }
            }
            else if (setting.NameEquals("IteratorId"))
            {
                if (!setting.IsRead())
                {
                    // Lets a caller restore an iterator ID. IterateSearch still needs a remaining
                    // count above 0.
                    this.SetConnectionString(setting.GetValue());
                }
                else
                {
                    a = this.GetIteratorId();
                }
            }
            else if (setting.NameEquals("FindWithChildren"))
            {
                if (!setting.IsRead())
                {
                    this.findWithChildren = setting.GetBoolValue();
                }
                else
                {
                    a=(this.findWithChildren) ? "True" : "False";
                }
            }
            else if (setting.NameEquals("DeletionType"))
            {
                // Criteria is recreated if null so the access cannot fail. The value feeds
                // ListDelType or TxnDelType for QueryTypes 34 and 38.
                if (this.Criteria == null)
                {
                    this.Criteria = new AccountRecord();
                }
                if (setting.IsRead())
                {
                    a=this.Criteria.GetListId();
                }
                else
                {
                    this.Criteria.SetListId(setting.GetValue());
                }
            }
            else if (setting.NameEquals("Date"))
            {
                // Stored via SetAccountRef. BuildTypeSpecificFilters sends it as DueDate for
                // QueryType 32 and as TxnDate for QueryType 33.
                if (this.Criteria == null)
                {
                    this.Criteria = new AccountRecord();
                }
                if (setting.IsRead())
                {
                    a=(this.Criteria.GetAccountRef());
                }
                else
                {
                    this.Criteria.SetAccountRef(setting.GetValue());
                }
            }
            else if (setting.NameEquals("CurrencyId"))
            {
                // Currency ID, sent as the CurrencyFilter ListID by BuildListFilters when version
                // 8.0 is supported.
                if (this.Criteria == null)
                {
                    this.Criteria = new AccountRecord();
                }
                if (setting.IsRead())
                {
                    a = this.Criteria.GetExternalGuid();
                }
                else
                {
                    this.Criteria.SetExternalGuid(setting.GetValue());
                }
            }
            else if (setting.NameEquals("CurrencyName"))
            {
                // Currency name, used only when no currency ID is set.
                if (this.Criteria == null)
                {
                    this.Criteria = new AccountRecord();
                }
                if (setting.IsRead())
                {
                    a = this.Criteria.GetCashFlowCategory();
                }
                else
                {
                    this.Criteria.SetCashFlowCategory(setting.GetValue());
                }
            }
            else if (setting.NameEquals("RetrieveNamesOnly"))
            {
                if (setting.IsRead())
                {
                    a=(this.retrieveNamesOnly) ? "True" : "False";
                }
                else
                {
                    this.retrieveNamesOnly = setting.GetBoolValue();
                    // Writes to this setting and the three after it return Constants.EmptyValue
                    // rather than "".
                    a = Constants.EmptyValue;
                }
            }
            else if (setting.NameEquals("IncludeComponentLineItems"))
            {
                if (setting.IsRead())
                {
                    a=(this.includeComponentLineItems) ? "True" : "False";
                }
                else
                {
                    this.includeComponentLineItems = setting.GetBoolValue();
                    a = Constants.EmptyValue;
                }
            }
            else if (setting.NameEquals("TxnDateRangeFilterName"))
            {
                // Lets the caller rename the element that wraps FromTxnDate and ToTxnDate.
                // ResetState does not restore the default.
                if (setting.IsRead())
                {
                    a = this.txnDateRangeFilterName;
                }
                else
                {
                    this.txnDateRangeFilterName = setting.GetValue();
                    a = Constants.EmptyValue;
                }
            }
            else if (setting.NameEquals("ModifiedDateRangeFilterName"))
            {
                if (setting.IsRead())
                {
                    a = this.modifiedDateRangeFilterName;
                }
                else
                {
                    this.modifiedDateRangeFilterName = setting.GetValue();
                    a = Constants.EmptyValue;
                }
            }
            else if (setting.NameEquals("TransactionDateStart"))
            {
                // Start bound, sent as FromTxnDate in transaction date filters and as
                // FromDeletedDate for QueryTypes 34 and 38.
                if (this.Criteria == null)
                {
                    this.Criteria = new AccountRecord();
                }
                if (setting.IsRead())
                {
                    a=this.Criteria.GetCurrencyRef();
                }
                else
                {
                    this.Criteria.SetCurrencyRefValue(setting.GetValue());
                }
            }
            else if (setting.NameEquals("TransactionDateEnd"))
            {
                // End bound, sent as ToTxnDate or ToDeletedDate in the same places.
                if (this.Criteria == null)
                {
                    this.Criteria = new AccountRecord();
                }
                if (setting.IsRead())
                {
                    a=(this.Criteria.GetTaxCodeRef());
                }
                else
                {
                    this.Criteria.SetTaxCodeRefValue(setting.GetValue());
                }
            }
            else
            {
                a = base.GetSessionParameter(setting);
            }
            return a;
        }
        /// <summary>
        /// Fetches the next batch of an iterator opened by an earlier search. The checks run in
        /// order: criteria set, connection present, records remaining, version 5.0, iteration on,
        /// QueryType set, and a type that supports iterators. The request repeats only the iterator
        /// ID, MaxReturned and the include flags, not the original filters. ParseResponse then
        /// replaces Results and the iterator state.
        /// </summary>
        public void IterateSearch()
        {
            if (this.Criteria == null)
            {
                throw new QbStatusException(201, "You must set the SearchCriteria.");
            }
            // When RequestHandler.wO() and Url are both empty, the call throws 999 before any
            // request is built.
            if (this.RequestHandler.wO().Equals("") && this.Url.Equals(""))
            {
                throw new QbStatusException(999, "You must open a persistant connection before calling this method.");
            }
            // remainingCount is set only from a parsed reply. This check therefore fails after
            // ResetState, after a CloseSession with no parse following it, or when the last batch
            // reported 0.
            if (GetRemainingCount() <= 0)
            {
                throw new QbStatusException(201, "No results left to retrieve.");
            }
            if (!IsVersionSupported("5.0"))
            {
                throw new QbStatusException(752, "QBXMLVersion must be at least 5.0 to use this feature.");
            }
            if (!this.iterateResults)
            {
                throw new QbStatusException(201, "You must set the IterateResults configuration setting to True to use this feature.");
            }
            if (this.QueryType == 0)
            {
                throw new QbStatusException(201, "QueryType must be specified prior to search.");
            }
            // Iterator continuation is allowed only for the QueryTypes that UseIteratorStart starts
            // with an iterator; 2, 19, 22 through 36, 38 and 42 throw.
            if (this.QueryType == 2 || this.QueryType == 19 || this.QueryType == 38 || this.QueryType == 42 || (this.QueryType >= 22 && this.QueryType <= 36))
            {
                throw new QbStatusException(201, "This QueryType does not support Iterator Queries.");
            }

            string result = this.BuildMessage(3);

            result = result + "<" + this.GetRequestElementName();
            result += " iterator=\"Continue\" iteratorID=\"";
            // Example: iterator ID "abc", maxReturned 50 and QueryType 4 give <InvoiceQueryRq
            // iterator="Continue" iteratorID="abc"><MaxReturned>50</MaxReturned>. MaxReturned is
            // written here even when it is 0.
            result = result + this.GetIteratorId() + "\">";

            result += "<MaxReturned>" + this.GetMaxReturned() + "</MaxReturned>";
            
            // Force includes when dealing with line items and linked transactions
            if (this.IsTransactionQuery())
            {
                // Repeats the line-item and linked-transaction flags for transaction types, under
                // the same HasOnlineTickets and lineItemsEnabled conditions as the first request.
                if (!this.HasOnlineTickets() && this.IsLineItemsEnabled())
                {
                    result += "<IncludeLineItems>true</IncludeLineItems>";
                }

                if (this.ShouldIncludeLinkedTxns())
                {
                    result += "<IncludeLinkedTxns>true</IncludeLinkedTxns>";
                }
            }

            // No separate 2.0 check is needed for OwnerID, since version 5.0 was required above.
            // The excluded types are the same as in CloseSession.
            if (!this.HasOnlineTickets() && !this.GetCompanyFileName())
            {
                // These query types do not take an OwnerID element.
                if (!(this.QueryType == 15 || this.QueryType == 100 || this.QueryType == 101 || this.QueryType == 22 || this.QueryType == 23 || this.QueryType == 24 || this.QueryType == 25 || this.QueryType == 26 || this.QueryType == 27 || this.QueryType == 28 ||
                        this.QueryType == 29 || this.QueryType == 30 || this.QueryType == 31 || this.QueryType == 34 || this.QueryType == 38 || this.QueryType == 32 || this.QueryType == 33 || this.QueryType == 35 || this.QueryType == 36 || this.QueryType == 43))
                {
                    result += "<OwnerID>0</OwnerID>";
                }
            }

            result += "</" + this.GetRequestElementName() + ">";
            result += this.GetRequestFooter();
            // Stored before sending, so it holds the continuation request even in request mode 1.
            this.requestXml = result;

            // Should we send the request to QuickBooks.
            if (this.requestMode != 1)
            {
                // Send the request to QuickBooks and retrieve the Response
                string XmlResponse = this.SendRequest(result);

                // Report that the response is being parsed.
                this.NotifyStatusText("Parsing XML Response.");

                // Parse the XML result
                this.ParseResponse(XmlResponse);
            }
        }
        #endregion

        #region "Secondary Methods"
        /// <summary>
        /// Shorthand for BuildEntityRef with required false; it gives "" when both values are
        /// empty.
        /// </summary>
        internal string BuildOptionalRef(string tagName, string listId, string fullName)
        {
            string a = this.BuildEntityRef(tagName, listId, fullName, false);
            return a;
        }
        /// <summary>
        /// Writes a reference element with ListID, FullName, or both, escaping each value. Example:
        /// ("PayeeEntityRef", "", "Acme") gives
        /// &lt;PayeeEntityRef&gt;&lt;FullName&gt;Acme&lt;/FullName&gt;&lt;/PayeeEntityRef&gt;. With
        /// both values empty it returns "", unless required is true, which throws 201 naming the
        /// tag.
        /// </summary>
        internal string BuildEntityRef(string tagName, string listId, string fullName, bool required)
        {
            string a = "";
            if (listId.Length > 0 || fullName.Length > 0)
            {
                listId = XmlTextCodec.Escape(listId);
                fullName = XmlTextCodec.Escape(fullName);
                a = a + "<" + tagName + ">";
                if (listId.Length > 0)
                {
                    a = a + "<ListID>" + listId + "</ListID>";
                }
                if (fullName.Length > 0)
                {
                    a = a + "<FullName>" + fullName + "</FullName>";
                }
                a = a + "</" + tagName + ">";
            }
            else if (required)
            {
                throw new QbStatusException(201, tagName + " must be specified for this transaction.");
            }
            return a;
        }
        /// <summary>
        /// Filters for the types that need a specific shape. Any type not handled in the switch
        /// gets "".
        /// </summary>
        internal string BuildTypeSpecificFilters()
        {
            string a = "";
            switch (this.QueryType)
            {
                case 32:
                    a += BuildEntityRef("PayeeEntityRef", this.Criteria.GetCreditBalance(), this.Criteria.GetDebitBalance(), true);
                    a += BuildOptionalRef("APAccountRef", this.Criteria.GetOpeningCredit(), this.Criteria.GetOpeningDebit());
                    // DueDate is written even when Date is empty, whereas QueryType 33 requires
                    // Date and throws 201 without it.
                    a = a + "<DueDate>" + this.Criteria.GetAccountRef() + "</DueDate>";
                    break;
                case 33:
                    a += BuildEntityRef("ItemInventoryAssemblyRef", this.Criteria.GetCreditBalance(), this.Criteria.GetDebitBalance(), true);
                    if (this.Criteria.GetAccountRef().Length == 0)
                    {
                        throw new QbStatusException(201, "Date is required for ItemAssembliesCanBuild queries.");
                    }
                    a = a + "<TxnDate>" + this.Criteria.GetAccountRef() + "</TxnDate>";
                    break;
                case 34:
                case 38:
                    // DeletionType is mandatory for both deleted-record queries, and the error
                    // message names the query type.
                    if (this.Criteria.GetListId().Length == 0)
                    {
                        if (this.QueryType == 34)
                            throw new QbStatusException(201, "DeletionType is required for ListDeleted queries.");
                        if (this.QueryType == 38)
                            throw new QbStatusException(201, "DeletionType is required for TxnDeleted queries.");
                    }
                    if (this.QueryType == 34)
                        a = a + "<ListDelType>" + this.Criteria.GetListId() + "</ListDelType>";
                    else // QueryType == 38
                        a = a + "<TxnDelType>" + this.Criteria.GetListId() + "</TxnDelType>";

                    // Once either bound is set, both the From and To elements are written, so an
                    // unset bound is sent as an empty element.
                    if (this.Criteria.GetCurrencyRef().Length > 0 || this.Criteria.GetTaxCodeRef().Length > 0)
                    {
                        a += "<DeletedDateRangeFilter>";
                        a = a + "<FromDeletedDate>" + this.Criteria.GetCurrencyRef() + "</FromDeletedDate>";
                        a = a + "<ToDeletedDate>" + this.Criteria.GetTaxCodeRef() + "</ToDeletedDate>";
                        a += "</DeletedDateRangeFilter>";
                    }
                    break;
            }

            return a;
        }
        /// <summary>
        /// True only when includeLinkedTxns is set and the QueryType is one of the listed
        /// transaction types. For any other type the flag is ignored.
        /// </summary>
        internal bool ShouldIncludeLinkedTxns()
        {
            bool a;

            if (this.includeLinkedTxns)
			{
				switch (this.QueryType)
				{
					case 3:
					case 4:
					case 5:
					case 6:
					case 8:
					case 9:
					case 10:
					case 11:
					case 13:
					case 14:
					case 39:
					case 42:
					case 100:
						a = true;
						break;
					default:
						a = false;
						break;
				}
			}
			else
			{
				a = false;
			}
            return a;
        }
        #endregion

        #region "Nested Classes"
        /// <summary>
        /// Parser callback target for one reply. ParseQueryResponse reads the status from the start
        /// of the text, then hands the full text to a QbResponseDocument. Each element matching
        /// requestElementName is rebuilt into buffer and stored in xmlFragments. Its first TxnID or
        /// ListID goes to listIds and its name to fullNames.
        /// </summary>
        internal sealed class SearchResponseHandler : XmlHandlerBase
		{
            /// <summary>
            /// Status message found by ReadStatusCode, unescaped; ParseResponse passes it to
            /// MapStatusException.
            /// </summary>
            public string ErrorMessage;
            /// <summary>
            /// When true together with sign-on checking, status 530 is treated as 0 and the records
            /// are parsed.
            /// </summary>
            public bool allowRetry = false;
            public ConnectionList xmlFragments = new ConnectionList();
            public ConnectionList listIds = new ConnectionList();
            public ConnectionList fullNames = new ConnectionList();
            private string responseText;
            private string requestElementName;
            private bool checkSignonMessages = false;
            /// <summary>
            /// waitingForRecord and capturing alternate: the first is true between records, the
            /// second inside one.
            /// </summary>
            private bool waitingForRecord;
            private bool capturing;
            /// <summary>
            /// Counts every start element in the document; iterator attributes are read at the
            /// third one.
            /// </summary>
            private int elementCount = 0;
            private bool lookingForId;
            private bool captureId;
            private DataBuffer buffer;
            public string iteratorIdValue = "";
            public int remainingCountValue = 0;
            private QbResponseDocument document;
            /// <summary>
            /// captureName means text under the current Name or FullName is being appended. A
            /// FullName that opens right after a Name replaces the Name text.
            /// </summary>
            private bool captureName;
            private bool lookingForName;
            private bool nameNeedsFullName;
            private byte openBracket = (byte)'<';
            private byte closeBracket = (byte)'>';
            private byte slash = (byte)'/';
            /// <summary>
            /// Error recorded inside a callback; ParseQueryResponse throws it once the walk ends.
            /// </summary>
            private QbException pendingError;
            public void SetCheckSignonMessages(bool value)
            {
                this.checkSignonMessages = value;
            }
            public SearchResponseHandler()
            {
            }
            /// <summary>
            /// Determine if a specific request routine or filter has been requested.
            /// Returns true if the request is enabled.
            /// </summary>
            public bool MatchesRequestName(string name)
            {
                // Example: in "Item*Ret" mode, "ItemServiceRet" matches while "AccountRet" does
                // not.
                bool a;
                // If we are doing a query or requested tag, return true;
                if (this.requestElementName.Equals(name))
                {
                    a = true;
                }
                // If we are doing a Item generic search or specifical Item request, allow the command.
                else if (this.requestElementName.Equals("Item*Ret"))
                {
                    a = (name.StartsWith("Item") && name.EndsWith("Ret"));
                }
                else
                {
                    a = false;
                }
                return a;
            }
            /// <summary>
            /// Called for each start element. Apart from reading iterator attributes at the third
            /// element, it starts a record on a matching element. Inside a record it copies the tag
            /// into buffer and tracks which text is the ID and which is the name.
            /// </summary>
            public void OnStartElement(string prefix, string name, string qualifiedName, bool empty)
            {
                this.elementCount++;
                // If this is the 3rd element in the header, then look for iterator info.
                if (this.elementCount == 3)
                {
                    // Pull Iterator info if specified.
                    try
                    {
                        this.iteratorIdValue = this.document.GetAttribute("iteratorID");
                    }
                    catch (Exception)
                    {
                        this.iteratorIdValue = "";
                    }
                    try
                    {
                        string count = this.document.GetAttribute("iteratorRemainingCount");
                        // An empty attribute gives 0. A failed read or parse also gives 0 rather
                        // than an error.
                        this.remainingCountValue = (count.Length == 0) ? 0 : int.Parse(count);
                    }
                    catch (Exception)
                    {
                        this.remainingCountValue = 0;
                    }
                }
                if (this.waitingForRecord)
                {
                    // Check for specific query type
                    if (MatchesRequestName(name))
                    {
                        // A fresh buffer for each record; the fragment starts with the record's
                        // own start tag, e.g. <CustomerRet>.
                        this.buffer = new DataBuffer();
                        this.waitingForRecord = false;
                        this.capturing = true;
                        this.lookingForId = true;
                        this.captureId = false;
                        this.lookingForName = true; // Simple logic for IncludeRets
                        this.captureName = false; // Simple logic for grabbing ParentRef's full name.
                        this.nameNeedsFullName = false;
                        // Copy in the open carrot.
                        this.buffer.Append(new byte[] { this.openBracket });
                        this.buffer.Append(HttpText.ToTextBytes(name));
                        this.buffer.AppendByte(this.closeBracket);
                    }
                }
                else if (this.capturing)
                {
                    if (this.lookingForId)
                    {
                        // Look for the record's ID.
                        if (name != null)
                        {
                            // Only the first TxnID or ListID in a record is taken. After that,
                            // lookingForId stays false until the next record starts.
                            if (name.Equals("TxnID") || name.Equals("ListID"))
                            {
                                this.lookingForId = false;
                                this.captureId = true;
                                // indicate that we don't need to parse out our IncludeRetElement header.
                                if (name.Equals("TxnID"))
                                {
                                    this.lookingForName = false;
                                }
                            }
                        }
                    }
                    // Set when the previous start element was Name. If this element is FullName,
                    // the last name entry is emptied so the FullName text replaces it. Example:
                    // <Name>B</Name><FullName>A:B</FullName> leaves "A:B".
                    if (this.nameNeedsFullName)
                    {
                        this.nameNeedsFullName = false;
                        if (name != null && name.Equals("FullName"))
                        {
                            this.captureName = true;
                            // Clears the last entry, the one added when this record's ID text
                            // arrived.
                            this.fullNames.SetItem("", this.fullNames.GetCount() - 1);
                        }
                    }
                    if (this.lookingForName)
                    {
                        if (name != null)
                        {
                            // Grab IncludeRetElement information.
                            if (name.Equals("FullName") || name.Equals("Name"))
                            {
                                this.lookingForName = false;
                                this.captureName = true;
                                if (name.Equals("Name"))
                                {
                                    this.nameNeedsFullName = true;
                                }
                            }
                        }
                    }
                    this.buffer.AppendByte(this.openBracket);
                    this.buffer.Append(HttpText.ToTextBytes(name));
                    this.buffer.AppendByte(this.closeBracket);
                }
            }
            /// <summary>
            /// Text is copied raw into the fragment buffer. The first text after an ID tag becomes
            /// a new listIds entry, with an empty fullNames entry beside it. Text under a name tag
            /// is entity-decoded and appended to the last fullNames entry, so a name split across
            /// several calls still joins into one string.
            /// </summary>
            public void OnTextData(byte[] data)
            {
                if (this.capturing)
                {
                    this.buffer.Append(data);
                }
                if (this.captureId)
                {
                    this.listIds.Add(HttpText.GetString(data));
                    this.fullNames.Add("");
                    this.captureId = false;
                }
                if (this.captureName)
                {
                    // Append the text to the current name entry.
                    int last = this.fullNames.GetCount() - 1;
                    string s = (string)this.fullNames.GetItem(last);
                    s += HttpText.GetString(HttpText.DecodeXmlEntities(9, data));
                    this.fullNames.SetItem(s, last);
                }
            }
            public void OnIgnoredText(string text) { }
            /// <summary>
            /// Writes the end tag into the buffer. Ending the record element stores the fragment
            /// and returns to waiting. If an ID tag opened but no text followed, captureId is still
            /// true and pendingError becomes 901. Ending Name or FullName stops name capture.
            /// </summary>
            public void OnEndElement(string prefix, string name, string qualifiedName, bool empty)
            {
                if (this.capturing)
                {
                    // Copy in the open carrot.
                    this.buffer.AppendByte(this.openBracket);
                    // Copy the close slash.
                    this.buffer.AppendByte(this.slash);
                    this.buffer.Append(HttpText.ToTextBytes(name));
                    this.buffer.AppendByte(this.closeBracket);

                    if (this.MatchesRequestName(name))
                    {
                        if (this.captureId)
                        {
                            this.pendingError = new QbStatusException(901, "Internal Error: Failed to find ID.");
                        }
                        this.xmlFragments.Add(this.buffer.GetText());
                        this.waitingForRecord = true;
                        this.capturing = false;
                    }
                    else if (this.captureName)
                    {
                        if (name != null && (name.Equals("Name") || name.Equals("FullName")))
                        {
                            this.captureName = false;
                        }
                    }
                }
            }
            public void OnDocumentStart(string value) { }
            public void OnLineNumber(int line, string value) { }
            public void OnAttributeList(string name, string[] values) { }
            public void OnNamespaceDeclaration(string value) { }
            public void OnEntityReference(string value) { }
            public void OnCdata(string value) { }
            public void OnAttributeStart(string name, string value) { }
            public void OnAttributeValue(string name, string value) { }
            /// <summary>
            /// Turns a -1 from IndexOf into an exception, which ParseQueryResponse catches and
            /// rethrows as 901.
            /// </summary>
            public int RequireFound(int index)
            {
                int a;
                if (index == -1)
                {
                    throw new Exception("Failure to parse string.");
                }
                else
                {
                    a=index;
                }
                return a;
            }
            /// <summary>
            /// Finds sectionName, then the first statusCode attribute after it, and returns the
            /// value as an integer. 12 and 15 are the lengths of the texts statusCode=" and
            /// statusMessage=". Example: statusCode="5" statusMessage="x" returns 5 and sets
            /// ErrorMessage to "x". A code of "0" returns 0 without reading a message.
            /// </summary>
            private int ReadStatusCode(string text, string sectionName)
            {
                string a;
                int c = 0;
                int sectionStart = RequireFound(text.IndexOf(sectionName));
                int codeStart = RequireFound(text.IndexOf("statusCode=\"", sectionStart)) + 12;
                int codeEnd = RequireFound(text.IndexOf("\"", codeStart));
                a = HttpText.Slice(text, codeStart, codeEnd);
                int messageStart, messageEnd, o;
                if (!a.Equals("0"))
                {
                    c = int.Parse(a);
                    // Check for QuickBooks error message
                    messageStart = RequireFound(text.IndexOf("statusMessage=\"", sectionStart)) + 15;
                    messageEnd = RequireFound(text.IndexOf("\"", messageStart));
                    this.ErrorMessage = XmlTextCodec.Unescape(HttpText.Slice(text, messageStart, messageEnd));
                }
                o = c;
                return o;
            }
            /// <summary>
            /// Checks the sign-on section first when asked, and the messages section only when that
            /// gave 0. Only a final status of 0 leads to the element walk. A nonzero code is
            /// returned with the record lists untouched. Any failure while locating or parsing the
            /// status becomes 901.
            /// </summary>
            public int ParseQueryResponse(string response, string responseElementName)
            {
                int a = 0;
                try
                {
                    this.responseText = response;
                    // Record element to capture, as built by GetResponseElementName, e.g.
                    // "InvoiceRet" or "Item*Ret".
                    this.requestElementName = responseElementName;
                    this.waitingForRecord = true;
				    this.capturing = false;
                    this.elementCount = 0;
                    this.iteratorIdValue = "";
                    this.remainingCountValue = 0;
                    // A status attribute beyond the first 1000 characters is not found, and the
                    // search fails with 901.
                    string s = (response.Length > 1000) ? HttpText.Slice(response, 0, 1000) : response;
                    if (this.checkSignonMessages)
                    {
                        a = this.ReadStatusCode(s, "SignonMsgsRs");
                    }
                    if (a == 0)
                    {
                        a = this.ReadStatusCode(s, "QBXMLMsgsRs");
                    }
                }
                catch(Exception)
                {
                    throw new QbStatusException(901, "XML Parser Error in Search.", "");
                }
                if (a==530 && this.checkSignonMessages && this.allowRetry)
                {
                    a = 0;
                }
                if (a == 0)
                {
                    // pendingError must be cleared before the walk, because the handler sets it
                    // from inside OnEndElement and it is only raised after Parse finishes. A leftover
                    // value from an earlier parse would otherwise be thrown for a good response.
                    this.pendingError = null;
                    this.document = new QbResponseDocument(this, new object());
                    this.document.SetKeepTree(false);
                    this.document.SetValidate(true);
                    // Parse drives the callbacks above; records build up in the public lists,
                    // which ParseResponse then copies.
                    this.document.Parse(response);
                    if (this.pendingError != null)
                    {
                        throw this.pendingError;
                    }
                }
                return a;
            }
		}
        #endregion
    }
}
