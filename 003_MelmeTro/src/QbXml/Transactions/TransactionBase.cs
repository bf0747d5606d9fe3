/*
 * Declares the header fields shared by sales-style transactions and builds them in ClearState.
 * Each field object gets a display name, an XML tag and three mode numbers, and four text fields
 * get one extra number. ClearState then applies version requirements, offline-only marks and
 * Canadian tag overrides. The public accessors each forward to one field object, and
 * GetSessionParameter answers two named properties before deferring to the base handler.
 * Subclasses such as CreditMemo read these fields into their own Fields table once they are built.
 */
using QbXml.Transactions;

namespace QbXml.Transactions {
	internal abstract class TransactionBase: TransactionLineBase {

		internal TextField									TxnId; 	// Id
		internal IntField									TxnNumber;	// TransactionNumber
		internal TextField									TimeCreated; 	// TimeCreated
		internal TextField									TimeModified; 	// TimeModified
		internal TextField									EditSequence; 	// EditSequence
        internal ListReferenceField							Customer;	// Customer
		internal TextField									RefNumber; 	// RefNumber
		internal DateField									TxnDate;	// TransactionDate
		internal DateField									ShipDate;   // ShipDate
        internal DateField									DueDate;	// DueDate
		internal AddressBlock								ShipAddress;   // ShippingAddress
		internal AddressBlock								BillAddress;   // BillingAddress
		internal ListReferenceField							ShipMethod;	// ShipMethod
		internal DollarAmount								Subtotal2;   // Subtotal
		internal DollarAmount								SalesTaxTotal;   // SalesTaxTotal
		internal ListReferenceField							TaxItem;	// TaxItem
		internal TextField									Memo; 	// Memo
		internal ListReferenceField							CustomerMessage;	// CustomerMessage
		internal BooleanField								IsToBePrinted;   // IsToBePrinted
		internal ListReferenceField							SalesRep;   // SalesRep
		internal ListReferenceField							CustomerSalesTax;  // CustomerSalesTax
		internal NumericTextField							SalesTaxPercentage;        // SalesTaxPercentage
		internal TextField									Fob; 	// FOB
		internal ListReferenceField							ItemClass;	// Class
		internal AddressBlock								BillAddressBlock;
		internal AddressBlock								ShipAddressBlock;
		internal BooleanField								IsToBeEmailed;
		internal BooleanField								IsTaxIncluded;
		internal TextField									Other;
		internal ListReferenceField							Currency;

		/// <summary>
		/// Builds no fields itself: every field stays null until ClearState runs, so an accessor
		/// called before that would dereference null.
		/// </summary>
		public TransactionBase(object owner) : base(owner) {
		}

		protected internal override void ClearState() {
			
			// Every call replaces each field with a new object, so values set before ClearState
			// runs are not carried over.
			TxnId	= new TextField(this, "",       "Id",          "TxnID",                      2, 0, 2);																	// Id
			TimeCreated	= new TextField(this, "",       "TimeCreated", "TimeCreated",                2, 2, 0);																	// TimeCreated
			TimeModified	= new TextField(this, "",       "TimeModified","TimeModified",               2, 2, 0);																	// TimeModified
			// EditSequence, RefNumber, Memo and FOB pass a fourth number (16, 20, 4095 and 13)
			// that the other text fields omit.
			EditSequence	= new TextField(this, "",       "EditSequence","EditSequence",               2, 0, 2, 16);																	// EditSequence
			TxnNumber	= new IntField(this, 0,        "TransactionNumber","TxnNumber",             2, 2, 0);																	// TransactionNumber

			Customer	= new ListReferenceField(this, "",       "Customer",   "CustomerRef",                 1, 1, 2);																	// Customer
			RefNumber	= new TextField(this, "",       "RefNumber",  "RefNumber",                   1, 1, 2, 20);																// RefNumber
			TxnDate	= new DateField(this, "",       "TransactionDate", "TxnDate",                1, 1, 2);																	// TransactionDate
			ShipDate	= new DateField(this, "",       "ShipDate",   "ShipDate",                    1, 1, 2);																	// ShipDate
			DueDate	= new DateField(this, "",       "DueDate",    "DueDate",                     1, 1, 2);																	// DueDate
			ShipAddress	= new AddressBlock(this, "",       "ShippingAddress","ShipAddress",             1, 1, 2);																	// ShippingAddress
			BillAddress	= new AddressBlock(this, "",       "BillingAddress","BillAddress",              1, 1, 2);																	// BillingAddress
			ShipMethod	= new ListReferenceField(this, "",       "ShipMethod", "ShipMethodRef",               1, 1, 2);																	// ShipMethod
			Subtotal2	= new DollarAmount(this, "",       "Subtotal",   "Subtotal",                    2, 2, 0);																	// Subtotal
			SalesTaxTotal	= new DollarAmount(this, "",       "SalesTaxTotal","SalesTaxTotal",             2, 2, 0);																	// SalesTaxTotal
			TaxItem	= new ListReferenceField(this, "",       "TaxItem",    "ItemSalesTaxRef",             1, 1, 2);																	// TaxItem
			Memo	= new TextField(this, "",       "Memo",       "Memo",                        1, 1, 2, 4095);																// Memo
			CustomerMessage	= new ListReferenceField(this, "",       "CustomerMessage", "CustomerMsgRef",         1, 1, 2);																	// CustomerMessage
			IsToBePrinted	= new BooleanField(this, false,    "IsToBePrinted","IsToBePrinted",             1, 1, 2);																	// IsToBePrinted
			IsToBeEmailed	= new BooleanField(this, false,    "IsToBeEmailed","IsToBeEmailed",             1, 1, 2);																	// IsToBeEmailed
			IsTaxIncluded	= new BooleanField(this, false,    "IsTaxIncluded","IsTaxIncluded",             1, 1, 2);																	// IsTaxIncluded
			SalesRep	= new ListReferenceField(this, "",       "SalesRep",   "SalesRepRef",                 1, 1, 2);																	// SalesRep
			CustomerSalesTax	= new ListReferenceField(this, "",       "CustomerSalesTax", "CustomerSalesTaxCodeRef", 1, 1, 2);																	// CustomerSalesTax
			SalesTaxPercentage	= new NumericTextField(this, "",       "SalesTaxPercentage", "SalesTaxPercentage",  2, 2, 2);																	// SalesTaxPercentage
			Fob	= new TextField(this, "",       "FOB",        "FOB",                         1, 1, 2, 13);																// FOB
			ItemClass	= new ListReferenceField(this, "",       "Class",      "ClassRef",                    1, 1, 2);																	// Class
			// Subtotal and Balance are inherited members built here with the Tax1Total and
			// Tax2Total tags; the field carrying the Subtotal tag is Subtotal2.
			Subtotal = new DollarAmount(this, "",       "Tax1Total",  "Tax1Total",					 1, 1, 2);
			Balance = new DollarAmount(this, "",       "Tax2Total",  "Tax2Total",					 1, 1, 2);
			CurrencyCode = new TextField(this, "",      "ExchangeRate", "ExchangeRate",				 1, 1, 2);
			ExchangeRate = new NumericTextField(this, "",      "ExchangeRate", "ExchangeRate",				 1, 1, 2);
			Currency = new ListReferenceField(this, "",    "Currency",  "CurrencyRef",					 2, 2, 0);

			// The Block variants use modes 2, 2, 2 and require version 6.0, unlike ShipAddress and
			// BillAddress, which use 1, 1, 2.
			ShipAddressBlock	= new AddressBlock(this, "",       "ShippingAddressBlock","ShipAddressBlock",   2, 2, 2);																// ShippingAddressBlock
			BillAddressBlock	= new AddressBlock(this, "",       "BillingAddressBlock","BillAddressBlock",    2, 2, 2);																// BillingAddressBlock
			Other   = new TextField(this, "",      "Other",      "Other",                       2, 2, 0);

			// Versions are set only after every field exists. ExchangeRate and Currency need 8.0;
			// the address blocks, IsToBeEmailed, IsTaxIncluded and Other need 6.0; Subtotal,
			// Balance and CurrencyCode get CA2.0.
			ExchangeRate.SetRequiredVersion("8.0");
			((DataField) ShipAddressBlock).SetRequiredVersion("6.0");
			((DataField) BillAddressBlock).SetRequiredVersion("6.0");
			IsToBeEmailed.SetRequiredVersion("6.0");
			IsTaxIncluded.SetRequiredVersion("6.0");
			Other.SetRequiredVersion("6.0");
			Subtotal.SetRequiredVersion("CA2.0");
			Balance.SetRequiredVersion("CA2.0");
			CurrencyCode.SetRequiredVersion("CA2.0");
			Currency.SetRequiredVersion("8.0");

			// These three fields are sent only from CA3.0 on.
			Subtotal.SetRegionVersion("CA3.0");
			Balance.SetRegionVersion("CA3.0");
			CurrencyCode.SetRegionVersion("CA3.0");

			IsToBeEmailed.MarkOfflineOnly();
			IsTaxIncluded.MarkOfflineOnly();
			Currency.MarkOfflineOnly();
			// CustomerSalesTax gets CustomerTaxCodeRef through SetCanadianTag, while TaxItem,
			// SalesTaxTotal and SalesTaxPercentage are all given the literal EXCLUDE instead of a
			// tag name.
			CustomerSalesTax.SetCanadianTag("CustomerTaxCodeRef");
			TaxItem.SetCanadianTag("EXCLUDE");
			SalesTaxTotal.SetCanadianTag("EXCLUDE");
			SalesTaxPercentage.SetCanadianTag("EXCLUDE");
		}


		// Get's and Set's for TransactionHeader

		public string IsIncludeLinkedTxns() {
			string result;

            // Every accessor from here to SetSalesRepFullName forwards to one field object, with
            // no checks or caching. Among reference fields, members named ListId read
            // OwnerLacksValue and write SetFullName, and members named FullName read GetOrdinal
            // and write SetXmlTag. Customer uses the same four calls under other names
            // (QueryDataExt, GetXPathText, SetConnectionString, SetMessageSetId), as do
            // ResetMessageSetId for ShipMethod and CloseSession for TaxItem.
            result = this.TxnId.OwnerLacksValue();
			return result;
		}

		public string QueryDataExt() {
			string result;

			result = this.Customer.GetOrdinal();
			return result;
		}

		public string GetXPathText() {
			string result;

			result = this.Customer.OwnerLacksValue();
			return result;
		}

		public string GetXChildCount() {
			string result;

			result = this.RefNumber.OwnerLacksValue();
			return result;
		}

		public string GetXElement() {
			string result;

			// TxnDate, ShipDate and DueDate are read as OwnerLacksValue strings through
			// GetXElement, GetXText and GetCompanyFileName.
			result = this.TxnDate.OwnerLacksValue();
			return result;
		}

		public string GetXText() {
			string result;

			result = this.ShipDate.OwnerLacksValue();
			return result;
		}

		public string ResetMessageSetId() {
			string result;

			result = this.ShipMethod.GetOrdinal();
			return result;
		}

		public string GetShipMethodListId() {
			string result;

			result = this.ShipMethod.OwnerLacksValue();
			return result;
		}

		public string GetCompanyFileName() {
			string result;

			result = this.DueDate.OwnerLacksValue();
			return result;
		}

		public string GetDllVersion() {
			string result;

			// The two address blocks are read with GetPresence rather than OwnerLacksValue.
			// SetShipAddress and SetBillAddress write each one back as a single string through
			// ApplyAddressText.
			result = this.ShipAddress.GetPresence();
			return result;
		}

		public string GetSupportedVersions() {
			string result;

			result = this.BillAddress.GetPresence();
			return result;
		}

		public string EstablishSession() {
			string result;

			result = this.Subtotal2.OwnerLacksValue();
			return result;
		}

		public string CloseSession() {
			string result;

			result = TaxItem.GetOrdinal();
			return result;
		}

		public string GetTaxItemListId() {
			string result;

			result = this.TaxItem.OwnerLacksValue();
			return result;
		}

		public string GetSalesTaxTotal() {
			string result;

			result = this.SalesTaxTotal.OwnerLacksValue();
			return result;
		}

		public string GetMemo() {
			string result;

			result = this.Memo.OwnerLacksValue();
			return result;
		}

		public string GetCustomerMessageFullName() {
			string result;

			result = this.CustomerMessage.GetOrdinal();
			return result;
		}

		public string GetCustomerMessageListId() {
			string result;

			result = this.CustomerMessage.OwnerLacksValue();
			return result;
		}

		public bool GetIsToBePrinted() {
			bool result;

			// BooleanField's OwnerLacksValue yields a bool, so these two getters return it as is;
			// GetSessionParameter turns the emailed flag into the text True or False.
			result = this.IsToBePrinted.OwnerLacksValue();
			return result;
		}

		public bool GetIsToBeEmailed() {
			bool result;

			result = this.IsToBeEmailed.OwnerLacksValue();
			return result;
		}
		
		public string GetSalesRepFullName() {
			string result;

			result = this.SalesRep.GetOrdinal();
			return result;
		}

		public string GetSalesRepListId() {
			string result;

			result = this.SalesRep.OwnerLacksValue();
			return result;
		}

		public void SetConnectionString(string value) {
			this.Customer.SetFullName(value);
		}

		public void SetMessageSetId(string value) {
			this.Customer.SetXmlTag(value);
		}

		public void BuildGetXml(string value) {
			this.RefNumber.SetValueAndMark(value);
		}

		/// <summary>
		/// The date fields are cast to TextField for SetValueAndMark, which compiles only because
		/// DateField derives from TextField. The value goes in as text, with no date parsing here.
		/// </summary>
		public void NotifyStatusText(string value) {
			((TextField) this.TxnDate).SetValueAndMark(value);
		}

		public void SendRequest(string value) {
			((TextField) this.ShipDate).SetValueAndMark(value);
		}

		public void SetShipMethodListId(string value) {
			this.ShipMethod.SetFullName(value);
		}

		public void SetShipMethodFullName(string value) {
			this.ShipMethod.SetXmlTag(value);
		}

		public void SetDueDate(string value) {
			((TextField) this.DueDate).SetValueAndMark(value);
		}

		public void SetShipAddress(string value) {
			this.ShipAddress.ApplyAddressText(value);
		}

		public void SetBillAddress(string value) {
			this.BillAddress.ApplyAddressText(value);
		}

		public void SetTaxItemListId(string value) {
			this.TaxItem.SetFullName(value);
		}

		public void SetTaxItemFullName(string value) {
			this.TaxItem.SetXmlTag(value);
		}

		public void SetMemo(string value) {
			this.Memo.SetValueAndMark(value);
		}

		public void SetCustomerMessageListId(string value) {
			this.CustomerMessage.SetFullName(value);
		}

		public void SetIsToBePrinted(bool value) {
			this.IsToBePrinted.AssignValue(value);
		}

		public void SetIsToBeEmailed(bool value) {
			this.IsToBeEmailed.AssignValue(value);
		}

		public void SetCustomerMessageFullName(string value) {
			this.CustomerMessage.SetXmlTag(value);
		}

		public void SetSalesRepListId(string value) {
			this.SalesRep.SetFullName(value);
		}

		public void SetSalesRepFullName(string value) {
			this.SalesRep.SetXmlTag(value);
		}

		protected internal override string GetSessionParameter(ConfigSource property) {
			string result;

			// Property names are matched with NameEquals, in this order. IsToBeEmailed maps to the
			// getter and setter above: reads return the literal True or False, and writes take
			// GetBoolValue and return Constants.EmptyValue.
			if (property.NameEquals("IsToBeEmailed")) {
				if (property.IsRead()) {
					if (this.GetIsToBeEmailed()) {
						result = "True";
					} else {
						result = "False";
					}
				} else {
						this.SetIsToBeEmailed(property.GetBoolValue());
						result = Constants.EmptyValue;
				}
			} else if (property.NameEquals("TaxItem.AlteredByUser")) {
				if (property.IsRead()) {
					if (this.TaxItem.IsIncluded()) {
						result = "True";
					} else {
						result = "False";
					}
				} else {
						this.TaxItem.SetIncluded(property.GetBoolValue());
						result = Constants.EmptyValue;
				}
			} else {
				// Any other name is passed to the base class's handler, and its result is returned
				// unchanged.
				result = base.GetSessionParameter(property);
			}
			return result;
		}
	}
}
