/*
 * Builds bill payment requests and reads their replies, with one payment method value steering the
 * whole object. ClearState runs from the constructor: it creates nineteen fields in a fixed order
 * and then reapplies the payment method, so the conditional rules on the bank account, credit card
 * account, reference number and print flag match it. The same value picks the request name in
 * ObjectName and gates AddObject and update support. It changes only through SetPaymentMethod.
 * Replies pass through OnResponseParsed, which fills the applied-transaction lines before the base
 * parses the rest.
 */
using System;

namespace QbXml.Transactions
{
		internal sealed class BillPaymentTransaction : TransactionQuery
		{
		  #region class fields
			private TextField TxnID;
			private TextField TimeCreated;
			private TextField TimeModified;
			private TextField EditSequence;
			private IntField TxnNumber;
			private ListReferenceField PayeeID;
			private ListReferenceField APAccountID;
			private DateField TxnDate;
			private ListReferenceField BankAccount;
			private ListReferenceField CreditCardAccount;
			private DollarAmount Amount;
			private ListReferenceField Currency;
			private BooleanField IsToBePrinted;
			private TextField RefNumber;
			private TextField Memo;
			private NumericListField AppliedToTxn;
			private AddressBlock AddressBlockInst;
			private AddressBlock AddressBlockOut;
			/// <summary>
			/// Payment method code, 0 for check and 1 for credit card per ObjectName. It starts at
			/// 0, so a new object is a check payment until SetPaymentMethod says otherwise.
			/// </summary>
			private int mnPaymentMethod;
			/// <summary>
			/// Index in Fields of the print flag, set in ClearState. ThrowSpecialFieldUsage
			/// compares field codes against it.
			/// </summary>
			private int mnPOSubStart = -1;
		  #endregion

		#region construction/destruction
		/// <summary>
		/// The reply listener is kept only when passedRoot is a BillPaymentRet. ClearState runs
		/// last, so every field exists before any accessor is called.
		/// </summary>
		public BillPaymentTransaction(System.Object passedRoot, System.Object passedQBSessionMgr) :
			base(passedQBSessionMgr)
		{
			if (passedRoot is BillPaymentRet)
				Listener = (BillPaymentRet)passedRoot;
			ClearState();
		}
		#endregion
    #region private methods
		internal override string ObjectName()
		{
			// The request name follows the payment method: 0 gives BillPaymentCheck, and the only
			// other storable value, 1, gives BillPaymentCreditCard.
			return "BillPayment" + (IsIncludeLinkedTxns() == 0 ? "Check" : "CreditCard");
		}
		internal override int GetPrimaryLinkIndex()
		{
			return -1;
		}
		internal override int GetSecondaryLinkIndex()
		{
			return -1;
		}
		/// <summary>
		/// Intialize all of the members of the fields array. This 
		/// function is called from the ctor.
		/// </summary>
		protected internal override void ClearState()
		{
			// Fields is rebuilt on every call, so a reset drops all values set earlier. FieldCount
			// is set to 19 here, then reset and rebuilt to the same count by the appends below.
			Fields = new DataField[19];
			FieldCount = 19;

			TxnID = new TextField((System.Object)this, "", "Id", "TxnID", 2, 0, 0);
			TimeCreated = new TextField((System.Object)this, "", "TimeCreated", "TimeCreated", 2, 2, 0);
			TimeModified = new TextField((System.Object)this, "", "TimeModified", "TimeModified", 2, 2, 0);
			EditSequence = new TextField((System.Object)this, "", "EditSequence", "EditSequence", 2, 0, 0);
			TxnNumber = new IntField((System.Object)this, 0, "TransactionNumber", "TxnNumber", 2, 2, 0);
			PayeeID = new ListReferenceField(this, "", "PayeeEntity", "PayeeEntityRef", 0, 2, 2);
			APAccountID = new ListReferenceField(this, "", "APAccount", "APAccountRef", 1, 2, 2);
			TxnDate = new DateField((System.Object)this, "", "TxnDate", "TxnDate", 1, 1, 2);
			BankAccount = new ListReferenceField(this, "", "BankAccount", "BankAccountRef", 0, 1, 0);
			CreditCardAccount = new ListReferenceField(this, "", "CreditCardAccount", "CreditCardAccountRef", 0, 2, 2);
			Amount = new DollarAmount((System.Object)this, "", "Amount", "Amount", 2, 1, 2);
			Currency = new ListReferenceField(this, "", "Currency", "CurrencyRef", 2, 2, 0);
			// ExchangeRate is an inherited member, created here so it can take slot 12.
			ExchangeRate = new NumericTextField((System.Object)this, "", "ExchangeRate", "ExchangeRate", 1, 1, 2);
			IsToBePrinted = new BooleanField(this, false, "IsToBePrinted", "IsToBePrinted", 1, 3, 2);
			RefNumber = new TextField((System.Object)this, "", "RefNumber", "RefNumber", 1, 1, 2);
			Memo = new TextField((System.Object)this, "", "Memo", "Memo", 1, 1, 2);
			AddressBlockInst = new AddressBlock((System.Object)this, "", "Address", "Address", 2, 2, 0);
			AddressBlockOut = new AddressBlock((System.Object)this, "", "AddressBlock", "AddressBlock", 2, 2, 0);
			AppliedToTxn = new NumericListField(this, "AppliedToTxn", "", "AppliedToTxnRet", "", 0, 1, 2);

			AddressBlockOut.SetIsLocked(true);
			// Currency and ExchangeRate both need version 8.0, and Currency alone is also marked
			// offline only.
			ExchangeRate.SetRequiredVersion("8.0");
			Currency.SetRequiredVersion("8.0");
			Currency.MarkOfflineOnly();

			//Setup the folders
			FieldCount = 0;
			// Slots fill in order from 0, so each field's index is its position in this list:
			// TxnID is 0, PayeeID 5, IsToBePrinted 13 and AddressBlockOut 18.
			Fields[FieldCount++] = TxnID;
			Fields[FieldCount++] = TimeCreated;
			Fields[FieldCount++] = TimeModified;
			Fields[FieldCount++] = EditSequence;
			Fields[FieldCount++] = TxnNumber;
			Fields[FieldCount++] = PayeeID;
			Fields[FieldCount++] = APAccountID;
			Fields[FieldCount++] = TxnDate;
			Fields[FieldCount++] = BankAccount;
			Fields[FieldCount++] = CreditCardAccount;
			Fields[FieldCount++] = Amount;
			Fields[FieldCount++] = Currency;
			Fields[FieldCount++] = ExchangeRate;
			Fields[FieldCount++] = IsToBePrinted;
			// FieldCount is 14 right after the print flag is appended, so this stores 13, the
			// print flag's index.
			mnPOSubStart = FieldCount - 1;
			Fields[FieldCount++] = RefNumber;
			Fields[FieldCount++] = Memo;
			Fields[FieldCount++] = AppliedToTxn;
			Fields[FieldCount++] = AddressBlockInst;
			Fields[FieldCount++] = AddressBlockOut;
			//Default to the check payment method; a reset for a reply keeps the method chosen
			SetPaymentMethod(mnPaymentMethod);
		}
		protected internal override void ThrowUpdateNotSupported()
		{
			// The version check comes first, so below 6.0 the 752 error wins even for a credit
			// card payment.
			if (!((QbConnection)this).IsVersionSupported("6.0"))
				throw new QbStatusException(752, "QBXMLVersion must be 6.0 or higher to modify BillPayments.");
			//currently only BillPayment_Check supports modification
			if (IsIncludeLinkedTxns() != 0)
				throw new QbStatusException(421, "Updates are only allowed for the 'Check' PaymentMethod.");
		}

		public override void SetQbxmlVersion(string QBXMLVersion)
		{
			// Any version string starting with "1." is rejected with 999, e.g. "1.1". A value such
			// as "2.0" passes to the base unchanged.
			if (QBXMLVersion.StartsWith("1."))
				throw new QbStatusException(999, "The BillPayment component requires that QBXMLVersion be 2.0 or higher.");
			base.SetQbxmlVersion(QBXMLVersion);
		}
		public override void AddObject()
		{
			// Only check payments (method 0) need one of the two. For example, a check payment
			// with neither the print flag nor RefNumber held throws 201 before base.AddObject
			// runs.
			if (IsIncludeLinkedTxns() == 0)
			{
				if ((IsToBePrinted.HoldsValue() == false) && (RefNumber.HoldsValue() == false))
					throw new QbStatusException(201, "You must set IsToBePrinted or RefNumber when adding Bill Payment Check transactions.");
			}
			base.AddObject();
		}

		protected internal override int ThrowSpecialFieldUsage(int someFieldCode, int compMode)
		{
			// Only the print flag's slot gets special handling: mode 1 with RefNumber held gives
			// 2, and every other mode gives 1. All other field codes go to the base.
			if (someFieldCode == mnPOSubStart)
			{
				if ((compMode == 1) && (RefNumber.HoldsValue()))
					return 2; //must do an update to set the RefNumber
				else
					return 1;
			}
			return base.ThrowSpecialFieldUsage(someFieldCode, compMode);
		}
    #endregion

		#region public methods accessor methods

		/// <summary>
		/// Returns the stored payment method code, 0 or 1. ObjectName, AddObject and
		/// ThrowUpdateNotSupported all branch on it.
		/// </summary>
		public int IsIncludeLinkedTxns()
		{
			return mnPaymentMethod;
		}
		/// <summary>
		/// Each getter below forwards to a single field, so the field in its body decides what
		/// comes back. For example, GetCompanyFileName reads IsToBePrinted, GetDllVersion reads
		/// Memo and CloseSession reads RefNumber.
		/// </summary>
		public string QueryDataExt()
		{
			return TxnID.OwnerLacksValue();
		}
		public string GetXPathText()
		{
			return APAccountID.OwnerLacksValue();
		}
		public string GetXChildCount()
		{
			return APAccountID.GetOrdinal();
		}
		public string GetXElement()
		{
			return BankAccount.OwnerLacksValue();
		}
		public string GetXText()
		{
			return BankAccount.GetOrdinal();
		}
		public string ResetMessageSetId()
		{
			return CreditCardAccount.OwnerLacksValue();
		}
		public string GetCreditCardAccountName()
		{
			return CreditCardAccount.GetOrdinal();
		}
		public bool GetCompanyFileName()
		{
			return IsToBePrinted.OwnerLacksValue();
		}
		public string GetDllVersion()
		{
			return Memo.OwnerLacksValue();
		}
		public string GetSupportedVersions()
		{
			return PayeeID.OwnerLacksValue();
		}
		public string EstablishSession()
		{
			return PayeeID.GetOrdinal();
		}
		public string CloseSession()
		{
			return RefNumber.OwnerLacksValue();
		}
		public string GetTxnDate()
		{
			return TxnDate.OwnerLacksValue();
		}
		public string GetAmount()
		{
			return Amount.OwnerLacksValue();
		}
		public string GetAddress()
		{
			return AddressBlockInst.GetPresence();
		}

		/// <summary>
		/// The setters pair up on each list reference, one calling SetXmlTag and the next
		/// SetFullName. For example, SetConnectionString and SetMessageSetId both write
		/// APAccountID.
		/// </summary>
		public void SetConnectionString(string someValue)
		{
			APAccountID.SetXmlTag(someValue);
		}
		public void SetMessageSetId(string someValue)
		{
			APAccountID.SetFullName(someValue);
		}
		public void BuildGetXml(string someValue)
		{
			BankAccount.SetXmlTag(someValue);
		}
		public void NotifyStatusText(string someValue)
		{
			BankAccount.SetFullName(someValue);
		}
		public void SendRequest(string someValue)
		{
			CreditCardAccount.SetXmlTag(someValue);
		}
		public void SetCreditCardAccountName(string someValue)
		{
			CreditCardAccount.SetFullName(someValue);
		}
		public void SetIsToBePrinted(bool someValue)
		{
			IsToBePrinted.SetValue(someValue);
		}
		/// <summary>
		/// The text fields take SetValue2 with the raw string; only the boolean print flag uses
		/// SetValue.
		/// </summary>
		public void SetMemo(string someValue)
		{
			Memo.SetValue2(someValue);
		}
		public void SetPayeeId(string someValue)
		{
			PayeeID.SetXmlTag(someValue);
		}
		public void SetPayeeName(string someValue)
		{
			PayeeID.SetFullName(someValue);
		}
		public void SetRefNumber(string someValue)
		{
			RefNumber.SetValue2(someValue);
		}
		public void SetTxnDate(string someValue)
		{
			TxnDate.SetValue2(someValue);
		}
		public void SetPaymentMethod(int someValue)
		{
			// Case 0 gives BankAccount 0 and CreditCardAccount 2, and case 1 swaps those two.
			// RefNumber goes from 1 to 0, and the print flag from 1 to 2.
			switch (someValue)
			{
				case 0:
					BankAccount.SetConditionalValue(0);
					CreditCardAccount.SetConditionalValue(2);
					RefNumber.SetConditionalValue(1);
					IsToBePrinted.SetConditionalValue(1);
					break;
				case 1:
					BankAccount.SetConditionalValue(2);
					CreditCardAccount.SetConditionalValue(0);
					RefNumber.SetConditionalValue(0);
					IsToBePrinted.SetConditionalValue(2);
					break;
				default:
					// An unknown value throws 104 before any field is touched and before the
					// assignment below, so the stored method and the fields' conditions stay as
					// they were.
					throw new QbStatusException(104, "Invalid value for PaymentMethod.");
			}
			mnPaymentMethod = someValue;
		}
    public ConnectionList GetAppliedToTxns()
    {
      // Returns the list held by AppliedToTxn, which OnResponseParsed fills from each reply.
      return AppliedToTxn.GetOwner();
    }
    #endregion
		protected internal override void OnResponseParsed(XmlTextCodec passedRequestDetail)
		{
			// Applied-transaction lines are parsed from the reply first, then the base handles the
			// remaining fields.
			AppliedToTxn.ParseLines(passedRequestDetail);
			base.OnResponseParsed(passedRequestDetail);
		}
	}
}
