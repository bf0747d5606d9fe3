/*
 * Shared base for credit card charge and credit transactions. It lays out twenty-two fields,
 * creating payee, account, date and amount here and taking the rest from its own base, and it
 * exposes payee and account accessors. Subclasses only supply a request name, and modifying either
 * kind requires version 6.0.
 */
using System;

namespace QbXml.Transactions
{
	internal abstract class CreditCardTransactionBase : TransactionWithLines
	{
		internal ListReferenceField payee;
		internal ListReferenceField account;

		internal override int GetPrimaryLinkIndex()
		{
			// 16 and 18 are the Fields slots of expenseLines and itemLines in ClearState and must
			// stay in step with them.
			return 16;
		}
		internal override int GetSecondaryLinkIndex()
		{
			return 18;
		}
		protected internal override void ClearState()
		{
			// The array is sized before base.ClearState runs. txnDate and amountDue are assigned
			// after that call, so their new objects are the ones slotted.
			Fields = new DataField[22];
			FieldCount = 22;
			base.ClearState();


			payee = new ListReferenceField(this, "", "Payee", "PayeeEntityRef", 1, 1, 2);
			account = new ListReferenceField(this, "", "Account", "AccountRef", 0, 1, 2);
			txnDate = new DateField((System.Object)this, "", "TransactionDate", "TxnDate", 1, 1, 2);
			amountDue = new DollarAmount((System.Object)this, "", "Amount", "Amount", 2, 2, 0);

			// Indices are filled out of source order, and each index from 0 to 21 is used exactly
			// once.
			Fields[0] = txnId;
			Fields[4] = txnNumber;
			Fields[6] = payee;
			Fields[5] = account;
			Fields[10] = refNumber;
			Fields[7] = txnDate;
			Fields[15] = clearExpenseLines;
			Fields[16] = expenseLines;
			Fields[17] = clearItemLines;
			Fields[18] = itemLines;
			Fields[8] = amountDue;
			Fields[9] = currencyRef;
			Fields[11] = memo;
			Fields[12] = isTaxIncluded;
			Fields[13] = salesTaxCodeRef;
			Fields[1] = timeCreated;
			Fields[2] = timeModified;
			Fields[3] = editSequence;
			Fields[19] = Subtotal;
			Fields[20] = Balance;
			Fields[21] = CurrencyCode;
			Fields[14] = ExchangeRate;
		}
		public CreditCardTransactionBase(System.Object passedQBSessionMgr) :
			base(passedQBSessionMgr)
		{
			// ClearState is virtual and runs here during construction of CreditCardCharge or
			// CreditCardCredit, so the fields exist before their constructor bodies run.
			ClearState();
		}
		protected internal override void ThrowUpdateNotSupported()
		{
			if (!((QbConnection)this).IsVersionSupported("6.0"))
				throw new QbStatusException(752, "QBXMLVersion must be 6.0 or higher to modify Credit Card transactions.");
		}		

		#region public methods
		/// <summary>
		/// The getters return GetOrdinal or OwnerLacksValue of payee and account, and the setters
		/// write SetFullName or SetXmlTag on the same two fields.
		/// </summary>
		public string IsIncludeLinkedTxns()
		{
			return payee.GetOrdinal();
		}
		public string QueryDataExt()
		{
			return payee.OwnerLacksValue();
		}
		public string GetXPathText()
		{
			return account.GetOrdinal();
		}
		public string GetXChildCount()
		{
			return account.OwnerLacksValue();
		}
		public void SetConnectionString(string somePayee)
		{
			payee.SetFullName(somePayee);
		}
		public void SetMessageSetId(string somePayee)
		{
			payee.SetXmlTag(somePayee);
		}
		public void BuildGetXml(string someAccount)
		{
			account.SetFullName(someAccount);
		}
		public void NotifyStatusText(string someAccount)
		{
			account.SetXmlTag(someAccount);
		}
		#endregion
	}
}
