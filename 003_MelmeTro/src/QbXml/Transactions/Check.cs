/*
 * Builds check transactions on top of the shared line-transaction base. ClearState first lets the
 * base create the common fields, then adds the check-specific ones and slots all twenty-five into
 * Fields by fixed index. The expense and item line lists sit at 19 and 21, the indices the link
 * methods report. Modifying a check needs version 6.0, and two session parameter names are routed
 * to the nested apply-to-transaction element.
 */
namespace QbXml.Transactions
{
	internal sealed class Check : TransactionWithLines
	{
		internal ListReferenceField payee;
		internal ListReferenceField account;
		internal AddressBlock address;
		internal BooleanField isToBePrinted;
		internal BooleanField isTaxIncluded2;
		internal ListReferenceField salesTaxCode;
		internal ApplyCheckToTxnLine applyCheckToTxn;

		#region private methods
		internal override string ObjectName()
		{
			return "Check";
		}
		internal override int GetPrimaryLinkIndex()
		{
			return 19;
		}

		internal override int GetSecondaryLinkIndex()
		{
			return 21;
		}

		/// <summary>
		/// Intialize all of the members of the fields array. This 
		/// function is called from the ctor.
		/// </summary>
		protected internal override void ClearState()
		{
			// This must run before the slots are filled, because the inherited fields placed
			// below, such as txnId, memo and itemLines, are created there.
			base.ClearState();

			// Fields is replaced after the base call, so any array the base built is discarded and
			// only the 25 slots below count.
			Fields = new DataField[25];
			FieldCount = 25;

			payee = new ListReferenceField(this, "", "Payee", "PayeeEntityRef", 1, 1, 2);
			account = new ListReferenceField(this, "", "Account", "AccountRef", 0, 1, 2);
			amountDue = new DollarAmount((System.Object)this, "", "Amount", "Amount", 2, 2, 0);
			address = new AddressBlock((System.Object)this, "", "Address", "Address", 1, 1, 2);
			isToBePrinted = new BooleanField(this, false, "IsToBePrinted", "IsToBePrinted", 1, 1, 2);
			txnDate = new DateField((System.Object)this, "", "TransactionDate", "TxnDate", 0, 1, 2);
			salesTaxCode = new ListReferenceField(this, "", "SalesTaxCode", "SalesTaxCodeRef", 1, 1, 2);
			isTaxIncluded2 = new BooleanField(this, false, "IsTaxIncluded", "IsTaxIncluded", 1, 1, 2);
			applyCheckToTxn = new ApplyCheckToTxnLine(this, "ApplyCheckToTxn", "ApplyCheckToTxn", 1, 1, 2);
			// The tax fields need 6.0 and the apply element 7.0. Along with the address, these are
			// marked offline only.
			isTaxIncluded2.SetRequiredVersion("6.0");
			salesTaxCode.SetRequiredVersion("6.0");
			applyCheckToTxn.SetRequiredVersion("7.0");
			((DataField)address).MarkOfflineOnly();
			salesTaxCode.MarkOfflineOnly();
			isTaxIncluded2.MarkOfflineOnly();
			applyCheckToTxn.MarkOfflineOnly();

			// Indices are assigned out of source order, and each index from 0 to 24 is used
			// exactly once.
			Fields[0] = txnId;
			Fields[1] = timeCreated;
			Fields[2] = timeModified;
			Fields[3] = editSequence;
			Fields[4] = txnNumber;
			Fields[6] = payee;
			Fields[8] = txnDate;
			Fields[5] = account;
			Fields[9] = amountDue;
			Fields[10] = currencyRef;
			Fields[18] = clearExpenseLines;
			Fields[19] = expenseLines;
			Fields[20] = clearItemLines;
			Fields[21] = itemLines;
			Fields[12] = address;
			Fields[11] = memo;
			Fields[7] = refNumber;
			Fields[14] = isTaxIncluded2;
			Fields[15] = salesTaxCode;
			Fields[13] = isToBePrinted;
			Fields[22] = Subtotal;
			Fields[23] = Balance;
			Fields[24] = CurrencyCode;
			Fields[16] = ExchangeRate;
			Fields[17] = applyCheckToTxn;
		}
		protected internal override void ThrowUpdateNotSupported()
		{
			if (!((QbConnection)this).IsVersionSupported("6.0"))
				throw new QbStatusException(752, "QBXMLVersion must be 6.0 or higher to modify Checks.");
		}

		public Check(System.Object passedRoot, System.Object passedQBSessionMgr) :
			base(passedQBSessionMgr)
		{
			// Listener is set only for a CheckRet root; ClearState then builds the fields.
			if (passedRoot is CheckRet)
				Listener = (CheckRet)passedRoot;
			ClearState();
		}
		#endregion
		#region public methods accesssor methods
		/// <summary>
		/// IsIncludeLinkedTxns and GetXPathText return GetOrdinal of payee and account.
		/// QueryDataExt and GetXChildCount return OwnerLacksValue of the same two fields.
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
		public string GetXElement()
		{
			return address.GetPresence();
		}
		public bool GetXText()
		{
			return isToBePrinted.OwnerLacksValue();
		}

		/// <summary>
		/// SetConnectionString and BuildGetXml call SetFullName, while SetMessageSetId and
		/// NotifyStatusText call SetXmlTag, on payee and account respectively.
		/// </summary>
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
		public void SendRequest(string someAddress)
		{
			address.SetAddressTextValue(someAddress);
		}
		public void RequestClearItemLines(bool someValue)
		{
			isToBePrinted.SetValue(someValue);
		}
		#endregion
		protected internal override string GetSessionParameter(ConfigSource passedRequestDetail)
		{
			// Two parameter names address the nested element. A read returns its current value,
			// while a write stores the passed value and returns Constants.EmptyValue; for example,
			// writing ApplyCheckToTxnAmount sets the element's Amount field. Any other name falls
			// through to the base.
			if (passedRequestDetail.NameEquals("ApplyCheckToTxnId"))
			{
				if (passedRequestDetail.IsRead())
					return applyCheckToTxn.GetFieldValue("");
				applyCheckToTxn.SetFieldValue("TxnID", passedRequestDetail.GetValue());
				return Constants.EmptyValue;
			}
			else if (passedRequestDetail.NameEquals("ApplyCheckToTxnAmount"))
			{
				if (passedRequestDetail.IsRead())
					return applyCheckToTxn.GetFieldValue("Amount");
				applyCheckToTxn.SetFieldValue("Amount", passedRequestDetail.GetValue());
				return Constants.EmptyValue;
			}
			return base.GetSessionParameter(passedRequestDetail);
		}
	}
}
