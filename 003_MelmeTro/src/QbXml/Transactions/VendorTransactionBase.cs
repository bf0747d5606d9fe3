/*
 * Adds the vendor and accounts-payable account references to the lined transaction base.
 * ClearState runs the base first, then creates these references and the transaction date, which
 * the base leaves unset. For both references, the getters and setters follow the same pairing:
 * GetOrdinal with SetFullName, and OwnerLacksValue with SetXmlTag.
 */
namespace QbXml.Transactions
{
	internal abstract class VendorTransactionBase : TransactionWithLines
	{
		internal ListReferenceField vendorRef;
		internal ListReferenceField apAccountRef;

		public VendorTransactionBase(object connection) : base(connection){}

		protected internal override void ClearState()
		{
			base.ClearState ();

			vendorRef = new ListReferenceField(this, "", "Vendor", "VendorRef", 0, 1, 2);
			apAccountRef = new ListReferenceField(this, "", "APAccount", "APAccountRef", 1, 1, 2);
			// txnDate is created here because the base ClearState leaves it null; Bill places it
			// in its Fields array after this runs.
			txnDate = new DateField(this, "", "TransactionDate", "TxnDate", 0, 1, 2);
			// Only the AP account carries a version requirement, 2.0; the vendor reference has
			// none.
			apAccountRef.SetRequiredVersion("2.0");
		}

		public string IsIncludeLinkedTxns()
		{
			return apAccountRef.GetOrdinal();
		}

		public string QueryDataExt()
		{
			return apAccountRef.OwnerLacksValue();
		}

		public string GetXPathText()
		{
			return vendorRef.GetOrdinal();
		}

		public string GetXChildCount()
		{
			return vendorRef.OwnerLacksValue();
		}
             

		public void SetConnectionString(string value)
		{
			apAccountRef.SetFullName(value);
		}

		public void SetMessageSetId(string value)
		{
			apAccountRef.SetXmlTag(value);
		}

		public void BuildGetXml(string value)
		{
			vendorRef.SetFullName(value);
		}

		public void NotifyStatusText(string value)
		{
			vendorRef.SetXmlTag(value);
		}
	}
}
