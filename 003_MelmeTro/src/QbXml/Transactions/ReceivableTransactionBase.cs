/*
 * Adds the accounts-receivable header fields (AR account, PO number, terms and pending flag) to
 * the transaction base. It also creates Customer, which TransactionBase declares but does not
 * create. Its accessors share names with some of TransactionBase's header accessors, so the static
 * type of the reference decides which version runs.
 */
using QbXml.Transactions;

namespace QbXml.Transactions {
	internal abstract class ReceivableTransactionBase: TransactionBase {

		internal ListReferenceField								ArAccount; 	// ARAccount
		internal TextField								PoNumber;	// PONumber
		internal ListReferenceField								Terms;   // Terms
		internal BooleanField								IsPending;	// IsPending

		public ReceivableTransactionBase(object owner): base(owner) {
		}

		protected internal override void ClearState() {
			// Runs the TransactionBase setup first and then builds the fields below. A subclass
			// must go through this method for Customer to exist.
			base.ClearState();
			
			Customer	= new ListReferenceField(this, "",       "Customer",    "CustomerRef",       0, 1, 2);																	// Customer
			ArAccount	= new ListReferenceField(this, "",       "ARAccount",   "ARAccountRef",      1, 1, 2);																	// ARAccount
			PoNumber	= new TextField(this, "",       "PONumber",    "PONumber",          1, 1, 2, 25);																// PONumber
			Terms	= new ListReferenceField(this, "",       "Terms",       "TermsRef",          1, 1, 2);																	// Terms
			IsPending	= new BooleanField(this, false,    "IsPending",   "IsPending",         1, 1, 2);																	// IsPending
		}

		// Get's and Set's for SalesTransactionHeader

		public string IsIncludeLinkedTxns() {
			string result;

			// GetOrdinal and OwnerLacksValue read the two sides of ArAccount here and in
			// QueryDataExt. GetXElement and GetXChildCount read Terms the same two ways.
			result = this.ArAccount.GetOrdinal();
			return result;
		}

		public string QueryDataExt() {
			string result;

			result = this.ArAccount.OwnerLacksValue();
			return result;
		}

		public string GetXPathText() {
			string result;

			result = this.PoNumber.OwnerLacksValue();
			return result;
		}

		public string GetXChildCount() {
			string result;

			result = this.Terms.OwnerLacksValue();
			return result;
		}

		public string GetXElement() {
			string result;

			result = this.Terms.GetOrdinal();
			return result;
		}

		public bool GetXText() {
			bool result;

			result = this.IsPending.OwnerLacksValue();
			return result;
		}

		/// <summary>
		/// SetConnectionString and SetMessageSetId write ArAccount through SetFullName and
		/// SetXmlTag. SendRequest and NotifyStatusText make the same two calls on Terms.
		/// </summary>
		public void SetConnectionString(string value) {
			this.ArAccount.SetFullName(value);
		}

		public void SetMessageSetId(string value) {
			this.ArAccount.SetXmlTag(value);
		}

		public void BuildGetXml(string value) {
			this.PoNumber.SetValueAndMark(value);
		}

		public void NotifyStatusText(string value) {
			this.Terms.SetXmlTag(value);
		}

		public void SendRequest(string value) {
			this.Terms.SetFullName(value);
		}

		public void SetIsPending(bool value) {
			this.IsPending.AssignValue(value);
		}
	}
}
