/*
 * Defines the Bill transaction: its object name, the positions of its expense and item line lists
 * in Fields, and a 27-entry field table. ClearState runs the base reset, creates the bill-specific
 * fields, and lays out inherited and new fields by fixed index. Accessor and setter methods
 * forward to those fields. Updates are refused when the connection does not support version 3.0.
 */
namespace QbXml.Transactions
{
	internal sealed class Bill : VendorTransactionBase
	{
		internal DateField dueDate;		// DueDate
		internal ListReferenceField termsRef;		// Terms
		internal TextField linkToTxnId;		// LinkToTxnID
		internal BooleanField isPaid;		// IsPaid

		internal override string ObjectName()
		{
			return "Bill";
		}

		internal override int GetPrimaryLinkIndex()
		{
			// 20 is the slot that holds expenseLines in the table built by ClearState; it has to
			// follow any change to that layout.
			return 20;
		}
		
		internal override int GetSecondaryLinkIndex()
		{
			// 22 is the slot that holds itemLines in the same table.
			return 22;
		}	

		/// <summary>
		/// Initialize the fields available in this component.
		/// </summary>
		protected internal override void ClearState()
		{
			// The layout below reads inherited fields such as txnId and vendorRef, which this
			// method does not create itself.
			base.ClearState();
			
			Fields = new DataField[27];
			// FieldCount is set to the full size up front because every index from 0 to 26 is
			// filled directly below instead of appended.
			FieldCount = 27;
			
			dueDate = new DateField(this, "", "DueDate", "DueDate", 1, 1, 2);
			// amountDue, isTaxIncluded and salesTaxCodeRef are assigned after the base call, so
			// these new objects are the ones placed in the table.
			amountDue = new DollarAmount(this, "", "Amount", "AmountDue", 2, 2, 0);
			linkToTxnId = new TextField(this, "", "LinkToTxnID", "LinkToTxnID", 1, 2, 2);
			termsRef = new ListReferenceField(this, "", "Terms", "TermsRef", 1, 1, 2);
			isPaid = new BooleanField(this, false, "IsPaid", "IsPaid", 2, 2, 0);
			isTaxIncluded = new BooleanField(this, false, "IsTaxIncluded", "IsTaxIncluded", 1, 1, 2);
			salesTaxCodeRef = new ListReferenceField(this, "", "SalesTaxCode", "SalesTaxCodeRef", 1, 1, 2);
            ChildQuery = new TextListField(this, "LinkedTxn", "", "LinkedTxn", "",
                2, 2, 0);

			linkToTxnId.SetRequiredVersion("4.0");
			linkToTxnId.MarkOfflineOnly();		

			Fields[0] = txnId;
			Fields[1] = timeCreated;
			Fields[2] = timeModified;
			Fields[3] = editSequence;
			Fields[4] = txnNumber;
			Fields[5] = vendorRef;
			Fields[6] = apAccountRef;
			Fields[7] = txnDate;
			Fields[8] = dueDate;
			Fields[9] = amountDue;
			Fields[10] = currencyRef;
			Fields[11] = refNumber;
			Fields[12] = termsRef;
			Fields[13] = memo;
			Fields[14] = isTaxIncluded;
			Fields[15] = salesTaxCodeRef;
			Fields[16] = ExchangeRate;
			Fields[17] = isPaid;
			Fields[18] = linkToTxnId;
			Fields[19] = clearExpenseLines;
			Fields[20] = expenseLines;
			Fields[21] = clearItemLines;
			Fields[22] = itemLines;
			Fields[23] = ChildQuery;
			Fields[24] = Subtotal;
			Fields[25] = Balance;
			Fields[26] = CurrencyCode;
		}

		public Bill(object owner, object connection): base(connection)
		{
			// Listener is set only when owner is a BillBase; any other owner, including null,
			// leaves it unchanged.
			if (owner is BillBase)
			{
				Listener = (BillBase)owner;
			}
			
			ClearState();
		}

		protected internal override void ThrowUpdateNotSupported()
		{
			// Any update throws 752 when the connection does not support version 3.0.
			if (!((QbConnection)this).IsVersionSupported("3.0"))
			{
				throw new QbStatusException(752, "QBXMLVersion must be 3.0 or higher to modify invoices.");
			}
		}

		public string IsIncludeLinkedTxns()
		{
			return dueDate.OwnerLacksValue();
		}

		public string QueryDataExt()
		{
			return termsRef.OwnerLacksValue();
		}

		public string GetXPathText()
		{
			return termsRef.GetOrdinal();
		}

		public bool GetXChildCount()
		{
			return isPaid.OwnerLacksValue();
		}

		public string GetXElement()
		{
			return linkToTxnId.OwnerLacksValue();
		}

		public ConnectionList GetXText()
		{
			return ChildQuery.GetOwner();
		}

        public void SetConnectionString(string value)
        {
            ((TextField)dueDate).SetValueAndMark(value);
        }

        public void SetMessageSetId(string value)
        {
            termsRef.SetXmlTag(value);
        }

        public void BuildGetXml(string value)
        {
            termsRef.SetFullName(value);
        }

        public void NotifyStatusText(string value)
        {
            linkToTxnId.SetValueAndMark(value);
        }
	}
}
