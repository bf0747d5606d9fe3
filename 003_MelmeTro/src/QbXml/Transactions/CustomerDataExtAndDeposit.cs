/*
 * Defines record types that read and write customer, data-extension and deposit data as QBXML
 * request fields. Customer and Deposit create their field objects in ClearState and register them
 * in the inherited Fields array. Their public getters and setters each forward to one of those
 * field objects. GetSessionParameter routes named properties to these accessors and hands
 * unrecognised names to the base class. DataExtRecord builds its own request XML from five plain
 * members and sends it directly. CashBackInfo and DepositLineList are the composite and line-list
 * parts that Deposit holds.
 */
using System;
using System.Data;
using System.Text;

namespace QbXml.Transactions {
	// Customer
	internal sealed class Customer : QueryRequestBase  {

		// Constructor.
		public Customer(object tableRef, object parent)  : base(parent) {
			// Listener is set only when tableRef is a CustomerContext. Any other object, including
			// null, leaves Listener as the base constructor left it.
			if (tableRef is CustomerContext) {
				this.Listener = (CustomerContext)tableRef;
			}
			// Every accessor below dereferences a field object that ClearState creates, so the
			// constructor has to call it before the object is used. A later call replaces all
			// field objects and drops any values already set on them.
			this.ClearState();
		}

		// Tag name for this component.
		internal override string ObjectName() {
			string name;
			name = "Customer";
			return name;
		}

        /// <summary>
        /// Each field object is recreated by ClearState. Most of them also sit in a fixed slot of
        /// Fields.
        /// </summary>
        internal TextField Id;
        internal TextField TimeCreated;
        internal TextField TimeModified;
        internal TextField EditSequence;
        internal TextField CustomerName;
		internal ListReferenceField ParentRef;
		internal TextField FullName;
		internal BooleanField IsActive;
		internal ListReferenceField CustomerType;
        internal ListReferenceField Terms;
        internal ListReferenceField SalesRep;
        internal TextField CompanyName;
        internal TextField Salutation;
        internal TextField FirstName;
        internal TextField MiddleName;
        internal TextField LastName;
		internal AddressBlock BillingAddress;
		internal AddressBlock ShippingAddress;
        internal TextField PrintAs;
        internal TextField Phone;
        internal TextField AltPhone;
        internal TextField Fax;
        internal TextField Email;
        internal TextField Cc;
        internal TextField Contact;
        internal TextField AltContact;
		internal DollarAmount NonInclusiveBalance;
		internal DollarAmount OpeningBalance;
		internal DateField OpeningBalanceDate;
		internal DollarAmount TotalBalance;
        internal ListReferenceField SalesTaxCode;
        internal ListReferenceField ItemSalesTax;
        internal TextField SalesTaxCountry;
        internal TextField ResaleNumber;
        internal TextField AccountNumber;
		internal DollarAmount CreditLimit;
        internal ListReferenceField PriceLevel;
		internal ListReferenceField PreferredPaymentMethod;
		/// <summary>
		/// Jobs is the only field built with no owner, names or flag arguments. It is still
		/// registered at slot 39.
		/// </summary>
		internal CreditCardInfo Jobs;
		internal EnumField JobStatus;
        internal DateField JobStartDate;
        internal DateField JobProjectedEndDate;
        internal DateField JobEndDate;
        internal TextField JobDescription;
        internal ListReferenceField JobType;
        internal TextField Notes;
		/// <summary>
		/// These two blocks are separate objects from BillingAddress and ShippingAddress. They use
		/// their own tags (ShipAddressBlock, BillAddressBlock) and sit at slots 52 and 53.
		/// </summary>
		internal AddressBlock ShippingAddressBlock;
		internal AddressBlock BillingAddressBlock;
		internal ListReferenceField Currency;
        internal TextField ExternalGuid;
        internal IntField Sublevel;
		internal EnumField PreferredDeliveryMethod;
		/// <summary>
		/// NameBlock is never placed in Fields. It wraps five TextFields that are registered on
		/// their own, and it is reached through GetNameBlock, SetNameBlock and the index -1 case of
		/// ThrowInvalidFieldIndex.
		/// </summary>
		internal NameComposite NameBlock;
		internal ShipToAddressList ShipToAddresses;
		internal AdditionalNoteList AdditionalNotes;

		// Initialize fields array.
		protected internal override void ClearState() {
			// Fields is sized to 54 and FieldCount is set to 54 before any slot is filled. The
			// assignments at the end of this method fill every index from 0 to 53 exactly once,
			// but not in source order. A new field needs both numbers raised and an unused index.
			Fields = new DataField[54];
			FieldCount = 54;
			// The second name string is not always the first one repeated. Id pairs with ListID,
			// CustomerName with Name, and ParentRef's "Parent" with ParentRef.
			this.Id = new TextField (this, "", "Id", "ListID", 2, 0, 2);
			this.TimeCreated = new TextField (this, "", "TimeCreated", "TimeCreated", 2, 2, 0);
			this.TimeModified = new TextField (this, "", "TimeModified", "TimeModified", 2, 2, 0);
			this.EditSequence = new TextField (this, "", "EditSequence", "EditSequence", 2, 0, 2, 16);
			this.CustomerName = new TextField (this, "", "CustomerName", "Name", 0, 1, 2, 41);
			this.ParentRef = new ListReferenceField (this, "", "Parent", "ParentRef", 1, 1, 2);
			this.FullName = new TextField (this, "", "FullName", "FullName", 2, 2, 0, 209);
			this.IsActive = new BooleanField (this, true, "IsActive", "IsActive", 1, 1, 2);
			this.Sublevel = new IntField (this, 0, "Sublevel", "Sublevel", 2, 2, 0);
			this.CompanyName = new TextField (this, "", "CompanyName", "CompanyName", 1, 1, 2, 41);
			this.Salutation = new TextField (this, "", "Salutation", "Salutation", 1, 1, 2, 15);
			this.FirstName = new TextField (this, "", "FirstName", "FirstName", 1, 1, 2, 41);
			this.MiddleName = new TextField (this, "", "MiddleInitial", "MiddleName", 1, 1, 2, 41);
			this.LastName = new TextField (this, "", "LastName", "LastName", 1, 1, 2, 41);
			this.BillingAddress = new AddressBlock (this, "", "BillingAddress", "BillAddress", 1, 1, 2);
			this.ShippingAddress = new AddressBlock (this, "", "ShippingAddress", "ShipAddress", 1, 1, 2);
			this.PrintAs = new TextField (this, "", "PrintAs", "PrintAs", 1, 1, 2, 110);
			this.Phone = new TextField (this, "", "Phone", "Phone", 1, 1, 2, 21);
			this.AltPhone = new TextField (this, "", "AltPhone", "AltPhone", 1, 1, 2, 21);
			this.Fax = new TextField (this, "", "Fax", "Fax", 1, 1, 2, 21);
			this.Email = new TextField (this, "", "Email", "Email", 1, 1, 2, 99);
			this.Cc = new TextField (this, "", "Cc", "Cc", 1, 1, 2, 1023);
			this.Contact = new TextField (this, "", "SeparateContact", "Contact", 1, 1, 2, 41);
			this.AltContact = new TextField (this, "", "AltContactName", "AltContact", 1, 1, 2, 41);
			this.CustomerType = new ListReferenceField (this, "", "CustomerType", "CustomerTypeRef", 1, 1, 2);
			this.Terms = new ListReferenceField (this, "", "Terms", "TermsRef", 1, 1, 2);
			this.SalesRep = new ListReferenceField (this, "", "SalesRep", "SalesRepRef", 1, 1, 2);
			this.NonInclusiveBalance = new DollarAmount (this, "", "NonInclusiveBalance", "Balance", 2, 2, 2);
			this.OpeningBalance = new DollarAmount (this, "", "OpeningBalance", "OpenBalance", 1, 2, 2);
			this.OpeningBalanceDate = new DateField (this, "", "OpeningBalanceDate", "OpenBalanceDate", 1, 2, 2);
			this.TotalBalance = new DollarAmount (this, "", "Balance", "TotalBalance", 2, 2, 2);
			this.SalesTaxCode = new ListReferenceField (this, "", "TaxCode", "SalesTaxCodeRef", 1, 1, 2);
			this.ItemSalesTax = new ListReferenceField (this, "", "TaxItem", "ItemSalesTaxRef", 1, 1, 2);
			this.ResaleNumber = new TextField (this, "", "ResaleNumber", "ResaleNumber", 1, 1, 2, 15);
			this.AccountNumber = new TextField (this, "", "AccountNumber", "AccountNumber", 1, 1, 2, 99);
			this.CreditLimit = new DollarAmount (this, "", "CreditLimit", "CreditLimit",  1, 1, 2);
			this.PriceLevel = new ListReferenceField (this, "", "PriceLevel", "PriceLevelRef", 1, 1, 2);
			this.JobStatus = new EnumField(this, 0, "JobStatus", "JobStatus", 1, 1, 2, 6);
			this.Notes = new TextField(this, "", "Notes", "Notes", 1, 1, 2);
			this.Jobs = new CreditCardInfo();
			this.PreferredPaymentMethod = new ListReferenceField (this, "", "PreferredPaymentMethod", "PreferredPaymentMethodRef", 1, 1, 2);
			this.JobStartDate = new DateField(this, "", "JobStartDate", "JobStartDate", 1, 1, 2);
			this.JobProjectedEndDate = new DateField(this, "", "JobProjectedEndDate", "JobProjectedEndDate", 1, 1, 2);
			this.JobEndDate = new DateField(this, "", "JobEndDate", "JobEndDate", 1, 1, 2);
			this.JobDescription = new TextField(this, "", "JobDescription", "JobDesc", 1, 1, 2, 99);
			this.JobType = new ListReferenceField (this, "", "JobType", "JobTypeRef", 1, 1, 2);
			// NameBlock receives Contact, Salutation, FirstName, MiddleName and LastName, which
			// must already exist. If this line moves above their creation, it is handed null
			// fields.
			this.NameBlock = new NameComposite (this.Contact, this.Salutation, this.FirstName, this.MiddleName, this.LastName);
			this.ShippingAddressBlock = new AddressBlock (this, "", "ShippingAddressBlock", "ShipAddressBlock", 2, 2, 2);
			this.BillingAddressBlock = new AddressBlock (this, "", "BillingAddressBlock", "BillAddressBlock", 2, 2, 2);

			this.SalesTaxCountry = new TextField (this, "", "SalesTaxCountry", "SalesTaxCountry", 1, 1, 2);

			this.Currency = new ListReferenceField(this, "", "Currency", "CurrencyRef", 1, 1, 2);
			this.ExternalGuid = new TextField (this, "", "ExternalGUID", "ExternalGUID", 1, 2, 2);

			// 12-specific
			this.PreferredDeliveryMethod = new EnumField(this, 0, "PreferredDeliveryMethod", "PreferredDeliveryMethod", 1, 1, 2, 4);
			// Both list fields take an extra third name string that the single-value fields lack.
			// AdditionalNotes reuses AdditionalNotesRet for both of its last two name strings.
			this.ShipToAddresses = new ShipToAddressList(this, "", "ShipToAddress", "ShipToAddress", "ShipToAddress", 1, 1, 2);
			this.AdditionalNotes = new AdditionalNoteList(this, "", "AdditionalNotes", "AdditionalNotesRet", "AdditionalNotesRet", 1, 1, 2);

			// JobStatus gets choices numbered 1 to 6, the same count passed as its final
			// constructor argument. PreferredDeliveryMethod below gets 1 to 4, matching its 4.
			this.JobStatus.SetChoice("None", 1);
			this.JobStatus.SetChoice("Pending", 2);
			this.JobStatus.SetChoice("Awarded", 3);
			this.JobStatus.SetChoice("InProgress", 4);
			this.JobStatus.SetChoice("Closed", 5);
			this.JobStatus.SetChoice("NotAwarded", 6);

			this.PreferredDeliveryMethod.SetChoice("None", 1);
			this.PreferredDeliveryMethod.SetChoice("Email", 2);
			this.PreferredDeliveryMethod.SetChoice("Fax", 3);
			this.PreferredDeliveryMethod.SetChoice("Mail", 4);

			// Each field gets a minimum version string. Cc, PreferredDeliveryMethod,
			// ShipToAddresses and AdditionalNotes all share "12.0".
			this.PriceLevel.SetRequiredVersion("4.0");
			this.Notes.SetRequiredVersion("3.0");
			this.PreferredPaymentMethod.SetRequiredVersion("3.0");
			this.Jobs.SetRequiredVersion("3.0");
			this.SalesTaxCountry.SetRequiredVersion("6.0");
			this.Currency.SetRequiredVersion("8.0");
			this.ExternalGuid.SetRequiredVersion("8.0");
			this.Cc.SetRequiredVersion("12.0");
			this.PreferredDeliveryMethod.SetRequiredVersion("12.0");
            this.ShipToAddresses.SetRequiredVersion("12.0");
			this.AdditionalNotes.SetRequiredVersion("12.0");

			// Most fields receive MarkOfflineOnly. Jobs instead gets MarkModified, and PrintAs
			// gets MarkForced.
			this.PriceLevel.MarkOfflineOnly();
			this.Notes.MarkOfflineOnly();
			this.Jobs.MarkModified();
			this.JobStatus.MarkOfflineOnly();
			this.JobStartDate.MarkOfflineOnly();
			this.JobProjectedEndDate.MarkOfflineOnly();
			this.JobEndDate.MarkOfflineOnly();
			this.JobDescription.MarkOfflineOnly();
			this.JobType.MarkOfflineOnly();
			this.AccountNumber.MarkOfflineOnly();
            this.PreferredPaymentMethod.MarkOfflineOnly();
            this.CreditLimit.MarkOfflineOnly();
			this.SalesTaxCountry.MarkOfflineOnly();
			this.ItemSalesTax.MarkOfflineOnly();
			this.SalesTaxCode.MarkOfflineOnly();
			this.SalesRep.MarkOfflineOnly();
			this.CustomerType.MarkOfflineOnly();
			this.Contact.MarkOfflineOnly();
			this.AltContact.MarkOfflineOnly();
			this.IsActive.MarkOfflineOnly();
			this.Currency.MarkOfflineOnly();
			this.ExternalGuid.MarkOfflineOnly();
			this.PreferredDeliveryMethod.MarkOfflineOnly();
			this.ParentRef.MarkOfflineOnly();
			this.PrintAs.MarkForced();

			// SalesTaxCode gets TaxCodeRef as its alternate tag. ItemSalesTax and PriceLevel both
			// get EXCLUDEOLD.
			this.SalesTaxCode.SetCanadianTag("TaxCodeRef");
			this.ItemSalesTax.SetCanadianTag("EXCLUDEOLD");
			this.PriceLevel.SetCanadianTag("EXCLUDEOLD");

			// Most fields here take an extra version of "3.0". Cc, PreferredDeliveryMethod and
			// ShipToAddresses take "12.0".
			this.ParentRef.SetExtraVersion("3.0");
			this.IsActive.SetExtraVersion("3.0");
			this.CustomerType.SetExtraVersion("3.0");
			this.Terms.SetExtraVersion("3.0");
			this.SalesRep.SetExtraVersion("3.0");
			this.SalesTaxCode.SetExtraVersion("3.0");
			this.ItemSalesTax.SetExtraVersion("3.0");
			this.ResaleNumber.SetExtraVersion("3.0");
			this.JobStatus.SetExtraVersion("3.0");
			this.JobStartDate.SetExtraVersion("3.0");
			this.JobProjectedEndDate.SetExtraVersion("3.0");
			this.JobEndDate.SetExtraVersion("3.0");
			this.JobDescription.SetExtraVersion("3.0");
			this.JobType.SetExtraVersion("3.0");
			this.Cc.SetExtraVersion("12.0");
			this.PreferredDeliveryMethod.SetExtraVersion("12.0");
            this.ShipToAddresses.SetExtraVersion("12.0");

			// The slot index, not the order of these lines, sets each field's position. For
			// example, ParentRef goes to 7 after FullName and IsActive take 5 and 6, and
			// ShipToAddresses takes 16 between ShippingAddress and PrintAs.
			Fields[ 0] = this.Id;
			Fields[ 1] = this.TimeCreated;
			Fields[ 2] = this.TimeModified;
			Fields[ 3] = this.EditSequence;
			Fields[ 4] = this.CustomerName;
			Fields[ 7] = this.ParentRef;
			Fields[ 5] = this.FullName;
			Fields[ 6] = this.IsActive;
			Fields[ 8] = this.Sublevel;
			Fields[ 9] = this.CompanyName;
			Fields[10] = this.Salutation;
			Fields[11] = this.FirstName;
			Fields[12] = this.MiddleName;
			Fields[13] = this.LastName;
			Fields[14] = this.BillingAddress;
			Fields[15] = this.ShippingAddress;
			Fields[17] = this.PrintAs;
			Fields[18] = this.Phone;
			Fields[19] = this.AltPhone;
			Fields[20] = this.Fax;
			Fields[21] = this.Email;
			Fields[22] = this.Cc;
			Fields[23] = this.Contact;
			Fields[24] = this.AltContact;
			Fields[25] = this.CustomerType;
			Fields[26] = this.Terms;
			Fields[27] = this.SalesRep;
			Fields[28] = this.NonInclusiveBalance;
			Fields[29] = this.OpeningBalance;
			Fields[30] = this.OpeningBalanceDate;
			Fields[31] = this.TotalBalance;
			Fields[32] = this.SalesTaxCode;
			Fields[33] = this.ItemSalesTax;
			Fields[35] = this.ResaleNumber;
			Fields[36] = this.AccountNumber;
			Fields[37] = this.CreditLimit;
			Fields[49] = this.PriceLevel;
			Fields[41] = this.JobStartDate;
			Fields[40] = this.JobStatus;
			Fields[42] = this.JobProjectedEndDate;
			Fields[43] = this.JobEndDate;
			Fields[44] = this.JobDescription;
			Fields[45] = this.JobType;
			Fields[46] = this.Notes;
			Fields[38] = this.PreferredPaymentMethod;
			Fields[39] = this.Jobs;
			Fields[52] = this.ShippingAddressBlock;
			Fields[53] = this.BillingAddressBlock;
			Fields[34] = this.SalesTaxCountry;
			Fields[50] = this.ExternalGuid;
			Fields[51] = this.Currency;
			Fields[16] = this.ShipToAddresses;
			Fields[47] = this.AdditionalNotes;
			Fields[48] = this.PreferredDeliveryMethod;
		}

		// Field retrieval.

		public CreditCardInfo GetJobs() {
			CreditCardInfo retVal;
			retVal = this.Jobs;
			return retVal;
		}
		/// <summary>
		/// Each getter returns one call on one field, and the method name does not always name that
		/// field. QueryDataExt reads Id, GetXPathText reads CustomerName, GetXChildCount reads
		/// IsActive and ResetMessageSetId reads CompanyName.
		/// </summary>
		public string QueryDataExt() {
			string retVal;
			retVal = Id.OwnerLacksValue();
			return retVal;
		}
		public string GetXPathText() {
			string retVal;
			retVal = CustomerName.OwnerLacksValue();
			return retVal;
		}
		public bool GetXChildCount() {
			bool retVal;
			retVal = this.IsActive.OwnerLacksValue();
			return retVal;
		}
		/// <summary>
		/// Reference fields are read two ways. GetOrdinal backs the ...Name getters and
		/// OwnerLacksValue backs the ...ListId getters. GetXElement and GetXText follow the same
		/// pairing for ParentRef.
		/// </summary>
		public string GetXElement() {
			string retVal;
			retVal = this.ParentRef.GetOrdinal();
			return retVal;
		}
		public string GetXText() {
			string retVal;
			retVal = this.ParentRef.OwnerLacksValue();
			return retVal;
		}
		public string ResetMessageSetId() {
			string retVal;
			retVal = this.CompanyName.OwnerLacksValue();
			return retVal;
		}
		public string GetNameBlock() {
			string retVal;
			retVal = this.NameBlock.GetFullName();
			return retVal;
		}
		/// <summary>
		/// GetCompanyFileName returns the AltContact value.
		/// </summary>
		public string GetCompanyFileName() {
			string retVal;
			retVal = this.AltContact.OwnerLacksValue();
			return retVal;
		}
		/// <summary>
		/// GetDllVersion and GetSupportedVersions read BillingAddress and ShippingAddress through
		/// GetPresence. They do not read the block fields at slots 52 and 53.
		/// </summary>
		public string GetDllVersion() {
			string retVal;
			retVal = this.BillingAddress.GetPresence();
			return retVal;
		}
		public string GetSupportedVersions() {
			string retVal;
			retVal = this.ShippingAddress.GetPresence();
			return retVal;
		}
		/// <summary>
		/// EstablishSession and CloseSession return Phone and AltPhone respectively.
		/// </summary>
		public string EstablishSession() {
			string retVal;
			retVal = this.Phone.OwnerLacksValue();
			return retVal;
		}
		public string CloseSession() {
			string retVal;
			retVal = this.AltPhone.OwnerLacksValue();
			return retVal;
		}
		public string GetFax() {
			string retVal;
			retVal = this.Fax.OwnerLacksValue();
			return retVal;
		}
		public string GetEmail() {
			string retVal;
			retVal = this.Email.OwnerLacksValue();
			return retVal;
		}
		public string GetCc() {
			string retVal;
			retVal = this.Cc.OwnerLacksValue();
			return retVal;
		}
		public string GetSalesTaxCodeName() {
			string retVal;
			retVal = this.SalesTaxCode.GetOrdinal();
			return retVal;
		}
		public string GetSalesTaxCodeListId() {
			string retVal;
			retVal = this.SalesTaxCode.OwnerLacksValue();
			return retVal;
		}
		public string GetItemSalesTaxName() {
			string retVal;
			retVal = this.ItemSalesTax.GetOrdinal();
			return retVal;
		}
		public string GetItemSalesTaxListId() {
			string retVal;
			retVal = this.ItemSalesTax.OwnerLacksValue();
			return retVal;
		}
		public string GetResaleNumber() {
			string retVal;
			retVal = this.ResaleNumber.OwnerLacksValue();
			return retVal;
		}
		public string GetTotalBalance() {
			string retVal;
			retVal = this.TotalBalance.OwnerLacksValue();
			return retVal;
		}
		public string GetCreditLimit() {
			string retVal;
			retVal = this.CreditLimit.OwnerLacksValue();
			return retVal;
		}
		public string GetAccountNumber() {
			string retVal;
			retVal = this.AccountNumber.OwnerLacksValue();
			return retVal;
		}
		public string GetCustomerTypeName() {
			string retVal;
			retVal = this.CustomerType.GetOrdinal();
			return retVal;
		}
		public string GetCustomerTypeListId() {
			string retVal;
			retVal = this.CustomerType.OwnerLacksValue();
			return retVal;
		}
		public string GetTermsName() {
			string retVal;
			retVal = this.Terms.GetOrdinal();
			return retVal;
		}
		public string GetTermsListId() {
			string retVal;
			retVal = this.Terms.OwnerLacksValue();
			return retVal;
		}
		public string GetSalesRepName() {
			string retVal;
			retVal = this.SalesRep.GetOrdinal();
			return retVal;
		}
		public string GetSalesRepListId() {
			string retVal;
			retVal = this.SalesRep.OwnerLacksValue();
			return retVal;
		}
		public string GetNotes() {
			string retVal;
			retVal = this.Notes.OwnerLacksValue();
			return retVal;
		}
		/// <summary>
		/// This is the only enum getter here. It returns ToXmlValue of PreferredDeliveryMethod, and
		/// the session property of the same name reads through it.
		/// </summary>
		public string GetPreferredDeliveryMethod() {
			string retVal;
			retVal = this.PreferredDeliveryMethod.ToXmlValue();
			return retVal;
		}
		/// <summary>
		/// The count comes from OwnerHasKey on the list. The same call is the upper bound in
		/// SetShipToAddress.
		/// </summary>
		public int GetShipToAddressCount() {
			int retVal;
			retVal = this.ShipToAddresses.OwnerHasKey();
			return retVal;
		}
        public string GetShipToAddress(int index)
        {
			bool condition;
			string retVal;
			AddressBlock address;
			// A negative or too-large index returns Constants.EmptyValue instead of throwing. For
			// example, with two addresses, index 2 returns EmptyValue, while index 1 casts item 1
			// to AddressBlock and returns its IsForced result.
			condition = index < 0 || index >= this.ShipToAddresses.GetOwner().GetCount();
			if (condition) {
				retVal = Constants.EmptyValue;
			} else {
				address = (AddressBlock)this.ShipToAddresses.GetOwner().GetItem(index);
				retVal = address.IsForced();
			}
			return retVal;
		}
        public int GetAdditionalNotesCount()
        {
            int retVal;
            // The count comes from OwnerHasKey on the notes list, which also bounds
            // SetAdditionalNote.
            retVal = this.AdditionalNotes.OwnerHasKey();
            return retVal;
        }
		public string GetAdditionalNote(int index) {
			bool condition;
			string retVal;
			AdditionalNote note;
			// This uses the same bounds rule as GetShipToAddress. Out-of-range indexes return
			// Constants.EmptyValue, and valid ones return the note's OwnerHasKey result.
			condition = index < 0 || index >= this.AdditionalNotes.GetOwner().GetCount();
			if (condition) {
				retVal = Constants.EmptyValue;
			} else {
				note = (AdditionalNote)this.AdditionalNotes.GetOwner().GetItem(index);
				retVal = note.OwnerHasKey();
			}
			return retVal;
		}

		// Field update.
		public void SetConnectionString(string value) {
			// The setters mirror the getters and may also differ in name from their target.
			// SetConnectionString writes CustomerName and SendRequest writes CompanyName.
			CustomerName.SetValueAndMark(value);
		}
		public void SetIsActive(bool value) {
			IsActive.AssignValue(value);
		}
		/// <summary>
		/// BuildGetXml and NotifyStatusText set ParentRef through the same two calls the ...Name
		/// and ...ListId setters use: SetFullName and SetXmlTag.
		/// </summary>
		public void BuildGetXml(String value) {
			this.ParentRef.SetFullName(value);
		}
		public void NotifyStatusText(String value) {
			this.ParentRef.SetXmlTag(value);
		}
		public void SendRequest(string value) {
			CompanyName.SetValueAndMark(value);
		}
		/// <summary>
		/// The whole name text is handed to NameBlock, which owns writing into its five component
		/// fields.
		/// </summary>
		public void SetNameBlock(string value) {
			this.NameBlock.SetFromTextMarked(value);
		}
		public void SetAltContact(string value) {
			this.AltContact.SetValueAndMark(value);
		}
		public void SetBillingAddress(String value) {
			BillingAddress.ApplyAddressText(value);
		}
		public void SetShippingAddress(String value) {
			ShippingAddress.ApplyAddressText(value);
		}
		public void SetPhone(string value) {
			Phone.SetValueAndMark(value);
		}
		public void SetAltPhone(string value) {
			AltPhone.SetValueAndMark(value);
		}
		public void SetFax(string value) {
			Fax.SetValueAndMark(value);
		}
		public void SetEmail(string value) {
			Email.SetValueAndMark(value);
		}
		public void SetCc(string value) {
			Cc.SetValueAndMark(value);
		}
		public void SetSalesTaxCodeName(string value) {
			this.SalesTaxCode.SetFullName(value);
		}
		public void SetSalesTaxCodeListId(string value) {
			this.SalesTaxCode.SetXmlTag(value);
		}
		public void SetItemSalesTaxName(string value) {
			this.ItemSalesTax.SetFullName(value);
		}
		public void SetItemSalesTaxListId(string value) {
			this.ItemSalesTax.SetXmlTag(value);
		}
		public void SetResaleNumber(string value) {
			ResaleNumber.SetValueAndMark(value);
		}
		/// <summary>
		/// CreditLimit is given as text and converted by ParseAmount, not stored as a string.
		/// </summary>
		public void SetCreditLimit(string value) {
			this.CreditLimit.ParseAmount(value);
		}
		public void SetAccountNumber(string value) {
			this.AccountNumber.SetValueAndMark(value);
		}
		public void SetCustomerTypeName(string value) {
			this.CustomerType.SetFullName(value);
		}
		public void SetCustomerTypeListId(string value) {
			this.CustomerType.SetXmlTag(value);
		}
		public void SetTermsName(string value) {
			this.Terms.SetFullName(value);
		}
		public void SetTermsListId(string value) {
			this.Terms.SetXmlTag(value);
		}
		public void SetSalesRepName(string value) {
			this.SalesRep.SetFullName(value);
		}
		public void SetSalesRepListId(string value) {
			this.SalesRep.SetXmlTag(value);
		}
		public void SetNotes(string value) {
			Notes.SetValueAndMark(value);
		}
		public void SetPreferredDeliveryMethod(String value) {
			this.PreferredDeliveryMethod.SetValue(value);
		}
        /// <summary>
        /// The ShipToAddressCount session write lands here. The integer is passed straight to
        /// SetCount.
        /// </summary>
        public void SetShipToAddressIndex(int index)
        {
            this.ShipToAddresses.SetCount(index);
        }
        public void SetShipToAddress(int index, string value)
        {
			bool condition;
			AddressBlock address;
			// Writes outside 0 to count-1 return silently. The list must therefore be sized first
			// through SetShipToAddressIndex: with a count of 0, every write is dropped.
			condition = index < 0 || index >= this.ShipToAddresses.OwnerHasKey();
			if (condition) {
				return;
			}
			address = (AddressBlock)this.ShipToAddresses.GetOwner().GetItem(index);
			address.SetAddressText(value);
		}
		public void SetAdditionalNotesIndex(int index)
		{
            // The AdditionalNotesCount session write lands here. It works like
            // SetShipToAddressIndex.
            this.AdditionalNotes.SetCount(index);
		}
		public void SetAdditionalNote(int index, string value) {
			bool condition;
			AdditionalNote note;
			// Out-of-range indexes are ignored, as in SetShipToAddress.
			condition = index < 0 || index >= this.AdditionalNotes.OwnerHasKey();
			if (condition) {
				return;
			}
			note = (AdditionalNote)this.AdditionalNotes.GetOwner().GetItem(index);
			((OptionalField)note).GetFieldValue(value);
			// After the value is passed in, the note is flagged as included.
			note.SetIncluded(true);
		}

        /// <summary>
        /// Only index -1 is accepted, and it applies level to NameBlock through
        /// SetOverrideLevelWithFirst. Any other index throws QbStatusException 902, so 5 yields
        /// "Invalid field index 5".
        /// </summary>
        protected internal override void ThrowInvalidFieldIndex(int index, int level)
        {
			bool condition;
			condition = !(index == -1);
			if (condition) {
				throw new QbStatusException(902, (new StringBuilder().Append("Invalid field index ").Append(index)).ToString());
			}

			// ContactName
			this.NameBlock.SetOverrideLevelWithFirst(level);
		}
		/// <summary>
		/// The same codec is passed to the ship-to list first and then the notes list. The base
		/// implementation is not called here.
		/// </summary>
		protected internal override void OnResponseParsed(XmlTextCodec codec)
		{
           ShipToAddresses.ParseLines(codec);
           AdditionalNotes.ParseLines(codec);
		}
		/// <summary>
		/// Only -1 has a name, ContactName, which matches the one index ThrowInvalidFieldIndex
		/// accepts. Every other index returns "Unknown".
		/// </summary>
		protected internal override string GetFieldName(int index)
		{
			string retVal;
			int fieldIndex = index;
			if (fieldIndex == -1) {
			retVal = "ContactName";
			} else {
			retVal = "Unknown";
			}
			return retVal;
		}
		/// <summary>
		/// For each handled name, a read returns a value and a write applies property.GetValue()
		/// and returns Constants.EmptyValue. The two Aggregate names also take an element index
		/// from property.GetIndex. Names not matched here fall through to the base class.
		/// </summary>
		protected internal override string GetSessionParameter(ConfigSource property) {
			int index;
			string retVal;
			bool condition;
			condition = property.NameEquals("PrintAs");
			if (condition) {
				condition = property.IsRead();
				if (condition) {
					retVal = this.PrintAs.OwnerLacksValue();
				} else {
					this.PrintAs.SetValueAndMark(property.GetValue());
					retVal = Constants.EmptyValue;
				}
			} else {
				condition = property.NameEquals("PreferredDeliveryMethod");
				if (condition) {
					condition = property.IsRead();
					if (condition) {
						retVal = this.GetPreferredDeliveryMethod();
					} else {
						this.SetPreferredDeliveryMethod(property.GetValue());
						retVal = Constants.EmptyValue;
					}
				} else {
					condition = property.NameEquals("ShipToAddressCount");
					if (condition) {
						condition = property.IsRead();
						if (condition) {
							// The count is converted to decimal text by concatenation, so three
							// addresses give "3".
							retVal = "" + this.GetShipToAddressCount();
						} else {
							this.SetShipToAddressIndex(property.GetIntValue());
							retVal = Constants.EmptyValue;
						}
					} else {
						condition = property.NameEquals("ShipToAddressAggregate");
						if (condition) {
							index = property.GetIndex();
							condition = property.IsRead();
							if (condition) {
								retVal = this.GetShipToAddress(index);
							} else {
								this.SetShipToAddress(index,property.GetValue());
								retVal = Constants.EmptyValue;
							}
						} else {
							condition = property.NameEquals("AdditionalNotesCount");
							if (condition) {
								condition = property.IsRead();
								if (condition) {
									retVal = "" + this.GetAdditionalNotesCount();
								} else {
									this.SetAdditionalNotesIndex(property.GetIntValue());
									retVal = Constants.EmptyValue;
								}
							} else {
								condition = property.NameEquals("AdditionalNotesAggregate");
								if (condition) {
									index = property.GetIndex();
									condition = property.IsRead();
									if (condition) {
										retVal = this.GetAdditionalNote(index);
									} else {
										this.SetAdditionalNote(index,property.GetValue());
										retVal = Constants.EmptyValue;
									}
								} else {
									condition = property.NameEquals("Cc");
									if (condition) {
										condition = property.IsRead();
										if (condition) {
											retVal = this.GetCc();
										} else {
											this.SetCc(property.GetValue());
											retVal = Constants.EmptyValue;
										}
									} else {
										retVal = base.GetSessionParameter(property);
									}
								}
							}
						}
					}
				}
			}
			return retVal;
		}
	}

	/// <summary>
	/// DataExtRecord holds a single data-extension name and value plus the list or transaction it
	/// attaches to. It writes that data into its own request body and sends add or modify requests
	/// with it.
	/// </summary>
	internal sealed class DataExtRecord : QbXmlRequestBase  {
		
		internal DataExtRecord(object owner) : base(owner) {
		}
		
		/// <summary>
		/// DataExtName has no initial value, so it is null until SetConnectionString is called.
		/// </summary>
		internal string DataExtName;
		internal string DataExtValue;
		/// <summary>
		/// An ObjectType of 1 writes a list reference and 2 writes a transaction reference. Any
		/// other value leaves the object reference out of the body.
		/// </summary>
		internal int ObjectType = 0;
		internal string ObjectDataExtType = "";

		internal string ObjectId = "";
		/// <summary>
		/// Each setter stores one member: SetConnectionString the name, SetMessageSetId the value,
		/// SetConnectionMode the object type, NotifyStatusText the ext type and SendRequest the
		/// object id.
		/// </summary>
		public void SetConnectionString(string value) {
			this.DataExtName = value;
		}
		public void SetMessageSetId(string value) {
			this.DataExtValue = value;
		}
		public void SetConnectionMode(int value) {
			this.ObjectType = value;
		}
		public void NotifyStatusText(string value) {
			this.ObjectDataExtType = value;
		}
		public void SendRequest(string value) {
			ObjectId = value;
		}
		/// <summary>
		/// QueryElementName and ReturnFilter both return an empty string.
		/// </summary>
		internal override string QueryElementName() {
			string retVal;
			retVal = "";
			return retVal;
		}
		internal override string ReturnFilter() {
			string retVal;
			retVal = "";
			return retVal;
		}
		internal override string DataExtElementName() {
			string retVal;
			// With ObjectName "DataExt", this produces "<DataExtDelRq><DataExtDel>". DataExtEndTag
			// closes the same two tags in reverse order, and ModifyObject uses both for its delete
			// path.
			retVal = ("<" + this.ObjectName() + "DelRq><" + this.ObjectName() + "Del>");
			return retVal;
		}
		internal override string DataExtEndTag() {
			string retVal;
			retVal = ("</" + this.ObjectName() + "Del></" + this.ObjectName() + "DelRq>");
			return retVal;
		}
		internal override string ObjectName() {
			string retVal;
			retVal = "DataExt";
			return retVal;
		}
		protected internal override void ClearState() {
		}
		/// <summary>
		/// The body always starts with OwnerID 0. The name is required: an empty string throws
		/// QbStatusException 999, and a null DataExtName throws NullReferenceException at the
		/// Equals call.
		/// </summary>
		protected internal override string BuildFieldsXml(int mode) {
			string retVal;
			retVal = "";
			retVal = (retVal + ("" + "<OwnerID>0</OwnerID>"));
			bool condition;
			condition = !this.DataExtName.Equals("");
			if (condition) {
			} else {
				throw new QbStatusException(999, "Field name cannot be empty.");
			}
			retVal = (retVal + ("" + ("" + "<DataExtName>" + XmlTextCodec.Escape(this.DataExtName) + "</DataExtName>")));
			condition = this.ObjectType == 1;
			if (condition) {
				// Any type beginning with "Item" is reduced to "Item", so "ItemInventory" is
				// written as Item while "Customer" stays as given. A null ObjectId becomes an
				// empty ListID.
				retVal = (retVal + ("" + ("" + "<ListDataExtType>" + (this.ObjectDataExtType.StartsWith("Item") ? "Item" : this.ObjectDataExtType) + "</ListDataExtType>")));
				retVal = (retVal + ("" + "<ListObjRef><ListID>" + XmlTextCodec.Escape(this.ObjectId ?? "") + "</ListID></ListObjRef>"));
			} else {
				condition = this.ObjectType == 2;
				if (condition) {
					// Unlike the list branch, the transaction branch writes the type as given,
					// with no Item reduction.
					retVal = (retVal + ("" + ("" + "<TxnDataExtType>" + this.ObjectDataExtType + "</TxnDataExtType>")));
					retVal = (retVal + ("" + ("" + "<TxnID>" + XmlTextCodec.Escape(this.ObjectId ?? "") + "</TxnID>")));
				}
			}
			// Mode 5 is the delete build used by ModifyObject, and it leaves out DataExtValue.
			// Every other mode writes the escaped value.
			condition = mode == 5;
			if (condition) {
			} else {
				retVal = (retVal + ("" + ("" + "<DataExtValue>" + XmlTextCodec.Escape(this.DataExtValue) + "</DataExtValue>")));
			}
			return retVal;
		}
		public override void AddObject() {
			string request;
			// Mode 0 is passed both to BuildRequestXml and to ParseReturnedObject.
			request = (this.BuildRequestXml(0, this.BuildAddOpenTag(), this.HasOnlineTickets()));
			string response;
			// The cast means the object must be a QbConnection at runtime; otherwise an
			// InvalidCastException is thrown before anything is sent.
			response = (((QbConnection)this).SendRequest(request));
			string result;
			result = (this.ParseReturnedObject(response, 0));
		}
		public override void ModifyObject() {
			string request;
			request = "";
			bool condition;
			// An empty DataExtValue sends the DataExtDel request in mode 5. Any other value sends
			// a mode 1 modify request. A null DataExtValue throws NullReferenceException here.
			condition = this.DataExtValue.Equals("");
			if (condition) {
				request = (this.BuildRequestXml(5, this.DataExtElementName(), this.DataExtEndTag()));
			} else {
				request = (this.BuildRequestXml(1, this.BuildRequest(), this.GetRequestFooter()));
			}
			string response;
			response = (((QbConnection)this).SendRequest(request));
			string result;
			result = (this.ParseReturnedObject(response, 1));
		}
	}

	/// <summary>
	/// Each raw line string from a parsed response becomes a DepositLine in Lines, in the order
	/// AddLine is called.
	/// </summary>
	internal sealed class DepositLineList : LineContainer  {
		internal DepositLineList(object owner, string name, string tag, string retTag, string lineTag, int presence, int access, int mode) : base(owner, name, tag, retTag, lineTag, presence, access, mode) {
		}
		public override void AddLine(string line) {
			this.Lines.Add(new DepositLine(line));
		}
	}
	
	/// <summary>
	/// CashBackInfo groups the deposit's single cash-back line: line id, account, memo and amount.
	/// </summary>
	internal sealed class CashBackInfo : CompositeField  {
		private TextField LineId;
		private TextField Memo;
		private ListReferenceField Account;
		private DollarAmount Amount;
		
		public CashBackInfo(object owner, string name, string retTag, int presence, int access, int mode) : base(owner, name, retTag, presence, access, mode) {
			// The subfields are owned by the outer record passed in as owner, not by this
			// composite.
			this.LineId = new TextField (owner, "", "LineId", "TxnLineID", 2, 2, 0);
			this.Account = new ListReferenceField (owner, "", "Account", "AccountRef", 1, 1, 2);
			this.Memo = new TextField (owner, "", "Memo", "Memo", 1, 1, 2);
			this.Amount = new DollarAmount(owner, "", "Amount", "Amount", 1, 1, 2);
			this.FieldCount = 0;
			// FieldCount is post-incremented four times, so it ends at 4 with slots 0 to 3 holding
			// LineId, Account, Memo and Amount.
			base.Fields = new DataField[4];
			base.Fields[this.FieldCount++] = this.LineId;
			base.Fields[this.FieldCount++] = this.Account;
			base.Fields[this.FieldCount++] = this.Memo;
			base.Fields[this.FieldCount++] = this.Amount;
		}
		
		/// <summary>
		/// Only Account decides whether the composite counts as holding a value. Memo or Amount
		/// alone does not.
		/// </summary>
		internal override bool HoldsValue() {
			bool retVal;
			retVal = this.Account.HoldsValue();
			return retVal;
		}
		/// <summary>
		/// These getters read different subfields than their names suggest. OwnerHasKey and
		/// OwnerLacksValue read Account, GetOrdinal reads LineId, MarkModified reads Memo and
		/// IsModified reads Amount. Deposit's cash-back getters call them.
		/// </summary>
		public string OwnerHasKey() {
			string retVal;
			retVal = this.Account.OwnerLacksValue();
			return retVal;
		}
		public string OwnerLacksValue() {
			string retVal;
			retVal = this.Account.GetOrdinal();
			return retVal;
		}
		public string GetOrdinal() {
			string retVal;
			retVal = this.LineId.OwnerLacksValue();
			return retVal;
		}
		public string MarkModified() {
			string retVal;
			retVal = this.Memo.OwnerLacksValue();
			return retVal;
		}
		public string IsModified() {
			string retVal;
			retVal = this.Amount.OwnerLacksValue();
			return retVal;
		}
		public void SetAccountListId(string value) {
			this.Account.SetXmlTag(value);
		}
		public void SetAccountFullName(string value) {
			this.Account.SetFullName(value);
		}
		public void SetMemo(string value) {
			this.Memo.SetValueAndMark(value);
		}
		public void SetValueText(string value) {
			this.Amount.ParseAmount(value);
		}
		/// <summary>
		/// Add requests wrap the composite in CashBackInfoAdd tags and value updates use
		/// CashBackInfoMod.
		/// </summary>
		public override string OpenTag() {
			string retVal;
			retVal = "<CashBackInfoAdd>";
			return retVal;
		}
		public override string CloseTag() {
			string retVal;
			retVal = "</CashBackInfoAdd>";
			return retVal;
		}
		public override string OpenTagForValue() {
			string retVal;
			retVal = "<CashBackInfoMod>";
			return retVal;
		}
		public override string CloseTagForValue() {
			string retVal;
			retVal = "</CashBackInfoMod>";
			return retVal;
		}
	}

	// Deposit
	internal sealed class Deposit : TransactionQuery  {
        private TextField Id;
        private TextField TimeCreated;
        private TextField TimeModified;
        private TextField EditSequence;
		private IntField TransactionNumber;
		private DateField TransactionDate;
        private TextField Memo;
		private DepositLineList DepositLines;
		private ListReferenceField DepositToAccount;
		/// <summary>
		/// There is one CashBackInfo per deposit, and it occupies a single slot in Fields.
		/// </summary>
		private CashBackInfo CashBack;
		private DollarAmount DepositTotal;
		private ListReferenceField Currency;
		/// <summary>
		/// This records the Fields index of DepositLines, which is returned as the secondary link
		/// index.
		/// </summary>
		int lastLineIndex;

		internal override string ObjectName() {
			string name;
			name = "Deposit";
			return name;
		}

		public Deposit(object tableRef, object parent) : base(parent) {
			bool condition;
			// Listener is assigned only when tableRef is a DepositComponentBase. Otherwise it
			// keeps the base constructor's value.
			condition = tableRef is DepositComponentBase;
			if (condition) {
				this.Listener = (DepositComponentBase)tableRef;
			}

			this.ClearState();
		}

		protected internal override void ClearState()
		{
			// Thirteen slots are filled by post-increment below, so FieldCount ends at 13. A new
			// field needs this size raised.
			Fields = new DataField[13];

			this.Id = new TextField(this, "", "Id", "TxnID", 2, 0, 0);
			this.TimeCreated = new TextField(this, "", "TimeCreated", "TimeCreated", 2, 2, 0);
			this.TimeModified = new TextField(this, "", "TimeModified", "TimeModified", 2, 2, 0);
			this.EditSequence = new TextField(this, "", "EditSequence", "EditSequence", 2, 0, 2, 16);
			this.TransactionNumber = new IntField(this, 0, "TransactionNumber", "TxnNumber", 2, 2, 0);
			this.TransactionDate = new DateField(this, "", "TransactionDate", "TxnDate", 1, 1, 2);
			this.Memo = new TextField(this, "", "Memo", "Memo", 1, 1, 2, 4095);
			this.DepositTotal = new DollarAmount(this, "", "DepositTotal", "DepositTotal", 2, 2, 0);
			this.DepositToAccount = new ListReferenceField(this, "", "DepositToAccount", "DepositToAccountRef", 0, 1, 2);
			this.CashBack = new CashBackInfo(this, "CashBackInfo", "CashBackInfoRet", 1, 1, 2);
			this.DepositLines = new DepositLineList(this, "DepositLine", "", "DepositLineRet", "", 1, 1, 2);
			// ExchangeRate is assigned here but declared outside this class.
			this.ExchangeRate = new NumericTextField(this, "", "ExchangeRate", "ExchangeRate", 1, 1, 2);
			this.Currency = new ListReferenceField (this, "", "Currency", "CurrencyRef", 1, 1, 2);

			// Both currency-related fields need version 8.0, and only Currency is marked
			// offline-only.
			this.ExchangeRate.SetRequiredVersion("8.0");
			this.Currency.SetRequiredVersion("8.0");

			this.Currency.MarkOfflineOnly();

			FieldCount = 0;
			Fields[FieldCount++] = this.Id;
			Fields[FieldCount++] = this.TimeCreated;
			Fields[FieldCount++] = this.TimeModified;
			Fields[FieldCount++] = this.EditSequence;
			Fields[FieldCount++] = this.TransactionNumber;
			Fields[FieldCount++] = this.TransactionDate;
			Fields[FieldCount++] = this.DepositToAccount;
			Fields[FieldCount++] = this.Memo;
			Fields[FieldCount++] = this.DepositTotal;
			Fields[FieldCount++] = this.CashBack;
		
			// Currency and ExchangeRate take slots 10 and 11.
			Fields[FieldCount++] = this.Currency;
			Fields[FieldCount++] = this.ExchangeRate;
		
			Fields[FieldCount++] = this.DepositLines;
			// DepositLines is assigned last, so this is 12. Any field added after DepositLines
			// would move lastLineIndex off the line list.
			lastLineIndex = FieldCount - 1;
		}

		public override void SetQbxmlVersion(string value)
		{
			bool condition;
			// Any version starting "1." throws QbStatusException 999 before the base setter runs.
			// "1.1" is rejected; "2.0" and "10.0" are accepted. A null value throws
			// NullReferenceException.
			condition = value.StartsWith("1.");
			if (condition) {
				throw new QbStatusException(999, "The Deposit component requires that QBXMLVersion be 2.0 or higher.");
			}
			base.SetQbxmlVersion(value);
		}

		// Field retrieval.
		public string IsIncludeLinkedTxns() {
			// The getter names do not match their sources. IsIncludeLinkedTxns reads Id,
			// QueryDataExt reads Memo, GetXPathText reads TransactionDate and GetXChildCount reads
			// DepositTotal.
			string retVal;
			retVal = this.Id.OwnerLacksValue();
			return retVal;
		}
		public string QueryDataExt() {
			string retVal;
			retVal = this.Memo.OwnerLacksValue();
			return retVal;
		}
		public string GetXPathText() {
			string retVal;
			retVal = this.TransactionDate.OwnerLacksValue();
			return retVal;
		}
		public string GetXChildCount() {
			string retVal;
			retVal = this.DepositTotal.OwnerLacksValue();
			return retVal;
		}
		/// <summary>
		/// The DepositToAccount pair follows the Customer pattern: GetXElement uses GetOrdinal and
		/// GetXText uses OwnerLacksValue.
		/// </summary>
		public string GetXElement() {
			string retVal;
			retVal = this.DepositToAccount.GetOrdinal();
			return retVal;
		}
		public string GetXText() {
			string retVal;
			retVal = this.DepositToAccount.OwnerLacksValue();
			return retVal;
		}
		/// <summary>
		/// The cash-back getters go through CashBackInfo's own oddly named getters.
		/// ResetMessageSetId returns the line id, GetCompanyFileName and GetCashBackAccountName the
		/// account, GetDllVersion the memo and GetSupportedVersions the amount.
		/// </summary>
		public string ResetMessageSetId() {
			string retVal;
			retVal = this.CashBack.GetOrdinal();
			return retVal;
		}
		public string GetCashBackAccountName() {
			string retVal;
			retVal = this.CashBack.OwnerLacksValue();
			return retVal;
		}
		public string GetCompanyFileName() {
			string retVal;
			retVal = this.CashBack.OwnerHasKey();
			return retVal;
		}
		public string GetDllVersion() {
			string retVal;
			retVal = this.CashBack.MarkModified();
			return retVal;
		}
		public string GetSupportedVersions() {
			string retVal;
			retVal = this.CashBack.IsModified();
			return retVal;
		}
		/// <summary>
		/// This returns the line container rather than opening anything. The TxnType read in
		/// GetSessionParameter indexes into it.
		/// </summary>
		public ConnectionList EstablishSession() {
			ConnectionList retVal;
			retVal = this.DepositLines.GetOwner();
			return retVal;
		}

		// Field update.
		public void SetConnectionString(string value) {
			((TextField)this.TransactionDate).SetValueAndMark(value);
		}
		/// <summary>
		/// SetMessageSetId writes Memo, BuildGetXml and NotifyStatusText set DepositToAccount, and
		/// SendRequest sets the cash-back account's full name.
		/// </summary>
		public void SetMessageSetId(string value) {
			this.Memo.SetValueAndMark(value);
		}
		public void BuildGetXml(string value) {
			this.DepositToAccount.SetFullName(value);
		}
		public void NotifyStatusText(string value) {
			this.DepositToAccount.SetXmlTag(value);
		}
		public void SendRequest(string value) {
			this.CashBack.SetAccountFullName(value);
		}
		public void SetCashBackAccountListId(string value) {
			this.CashBack.SetAccountListId(value);
		}
		public void SetCashBackMemo(string value) {
			this.CashBack.SetMemo(value);
		}
		/// <summary>
		/// The cash-back amount is given as text and parsed by the composite's DollarAmount.
		/// </summary>
		public void SetCashBackAmount(string value) {
			this.CashBack.SetValueText(value);
		}

		internal override int GetPrimaryLinkIndex() {
			int retVal;
			// -1 is returned as the primary link index.
			retVal = -1;
			return retVal;
		}

		internal override int GetSecondaryLinkIndex() {
			int retVal;
			// This is slot 12, the DepositLines entry.
			retVal = this.lastLineIndex;
			return retVal;
		}

		protected internal override void OnResponseParsed(XmlTextCodec codec) {
			// This only forwards to the base class; deposit lines get no extra parsing step here.
			base.OnResponseParsed(codec);
		}
		protected internal override void ThrowUpdateNotSupported() {
			bool condition;
			// Modification throws QbStatusException 752 unless IsVersionSupported("7.0") is true.
			condition = !((QbConnection)this).IsVersionSupported("7.0");
			if (condition) {
				throw new QbStatusException(752, "QBXMLVersion must be 7.0 or higher to modify Deposits.");
			}
		}
		protected internal override string GetSessionParameter(ConfigSource property) {
			int lineIndex;
			string retVal;
			bool condition;
			// A CashBackItemsAggregate read returns CashBack.ToXml and a write passes the text to
			// CashBack.SetValue. Writes in this method return "" directly instead of
			// Constants.EmptyValue.
			condition = property.NameEquals("CashBackItemsAggregate");
			if (condition) {
				condition = property.IsRead();
				if (condition) {
					retVal = this.CashBack.ToXml();
				} else {
					this.CashBack.SetValue(property.GetValue());
					retVal = "";
				}
			} else {
				condition = property.NameEquals("TxnType");
				if (condition) {
					// TxnType can only be read. The line at the given index is cast to DepositLine
					// and its OwnerHasKey result returned, and a write is accepted but changes
					// nothing.
					lineIndex = property.GetIndex();
					condition = property.IsRead();
					if (condition) {
						retVal = ((DepositLine)this.EstablishSession().GetItem(lineIndex)).OwnerHasKey();
					} else {
						retVal = "";
					}
				} else {
					// Any other property name is handled by the base class.
					retVal = base.GetSessionParameter(property);
				}
			}
			return retVal;
		}
	}
}
