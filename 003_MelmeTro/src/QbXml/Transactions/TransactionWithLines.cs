/*
 * Supplies the field set shared by transactions that carry item and expense lines, along with
 * flags for clearing those lines. ClearState creates the common fields, including both line lists
 * and the version-gated tax and currency fields, and a subclass then places them in its Fields
 * table. RequestClearItemLines and RequestClearExpenseLines set a clear flag and empty the
 * matching list together. GetSessionParameter exposes both flags as "True" or "False" text.
 */
namespace QbXml.Transactions
{
	internal abstract class TransactionWithLines : TransactionLineBase
	{
		internal TextField txnId;
		internal IntField txnNumber;
		internal TextField timeCreated;
		internal TextField timeModified;
		internal TextField editSequence;
		internal DateField txnDate;
		internal TextField memo;
		internal DollarAmount amountDue;
		internal TextField refNumber;
		internal BooleanField isTaxIncluded;
		internal ListReferenceField salesTaxCodeRef;
        internal ValueListField itemLines;
		internal BooleanField clearItemLines;
		internal BooleanField clearExpenseLines;
		internal ListReferenceField currencyRef;
		
		public TransactionWithLines(object connection) : base(connection){}
	
		protected internal override void ClearState()
		{
			// Fields created here are not put into Fields; a subclass's ClearState has to place
			// them, as Bill does by index.
			txnId = new TextField(this, "", "Id", "TxnID", 2, 0, 2);
			timeCreated = new TextField(this, "", "TimeCreated",	"TimeCreated", 2, 2, 0);
			timeModified = new TextField(this, "", "TimeModified",	"TimeModified", 2, 2, 0);
			editSequence = new TextField(this, "", "EditSequence", "EditSequence", 2, 0, 2, 16);

			txnNumber = new IntField(this, 0, "TransactionNumber", "TxnNumber", 2, 2, 0);

			refNumber = new TextField(this, "", "RefNumber", "RefNumber", 1, 1, 2, 20);

            itemLines = new ValueListField(this, "ItemLine", "ItemGroupLine", "ItemLineRet",
                "ItemGroupLineRet", 1, 1, 2);

			expenseLines = new StringListField(this, "ExpenseLine", "", "ExpenseLineRet", "", 1, 1, 2);

			memo = new TextField(this, "", "Memo", "Memo", 1, 1, 2, 4095);
			Subtotal = new DollarAmount(this, "", "Tax1Total", "Tax1Total", 1, 1, 2);
			Balance = new DollarAmount(this, "", "Tax2Total", "Tax2Total", 1, 1, 2);
			CurrencyCode = new TextField(this, "", "ExchangeRate", "ExchangeRate", 1, 1, 2);
			ExchangeRate = new NumericTextField(this, "", "ExchangeRate", "ExchangeRate", 1, 1, 2);
			currencyRef = new ListReferenceField(this, "", "Currency", "CurrencyRef", 2, 2, 0);

			Subtotal.SetRequiredVersion("CA2.0");
			Balance.SetRequiredVersion("CA2.0");
			CurrencyCode.SetRequiredVersion("CA2.0");
			Subtotal.SetRegionVersion("6.0");
			Balance.SetRegionVersion("CA3.0");
			CurrencyCode.SetRegionVersion("CA3.0");
			ExchangeRate.SetRequiredVersion("8.0");
			currencyRef.SetRequiredVersion("8.0");

			isTaxIncluded = new BooleanField(this, false, "IsTaxIncluded", "IsTaxIncluded", 1, 1, 2);
			salesTaxCodeRef = new ListReferenceField(this, "", "SalesTaxCode", "SalesTaxCodeRef", 1, 1, 2);
			isTaxIncluded.SetRequiredVersion("6.0");
			salesTaxCodeRef.SetRequiredVersion("6.0");
			isTaxIncluded.MarkOfflineOnly();
			salesTaxCodeRef.MarkOfflineOnly();
			currencyRef.MarkOfflineOnly();
			clearItemLines = new BooleanField(this, false, "ClearItemLines", "ClearItemLines", 2, 1, 2);
			clearExpenseLines = new BooleanField(this, false, "ClearExpenseLines", "ClearExpenseLines", 2, 1, 2);
		}

		public string IsIncludeLinkedTxns()
		{
			return txnId.OwnerLacksValue();
		}

		public string QueryDataExt()
		{
			return txnDate.OwnerLacksValue();
		}

		public string GetXPathText()
		{
			return memo.OwnerLacksValue();
		}

		public string GetXChildCount()
		{
			return refNumber.OwnerLacksValue();
		}

		public string GetXElement()
		{
			return amountDue.OwnerLacksValue();
		}

		public override ConnectionList GetLineItems()
		{
            // The item lines are the collection that TransactionLineBase's line-item property
            // lookup reads and writes.
            return itemLines.GetOwner();
		}

		public bool GetXText()
		{
			return clearItemLines.OwnerLacksValue();
		}

		public bool ResetMessageSetId()
		{
			return clearExpenseLines.OwnerLacksValue();
		}

        public void SetConnectionString(string value)
        {
            ((TextField)txnDate).SetValueAndMark(value);
        }

        public void SetMessageSetId(string value)
        {
            memo.SetValueAndMark(value);
        }

        public void BuildGetXml(string value)
        {
            refNumber.SetValueAndMark(value);
        }

        public void SetClearItemLines(bool value)
        {
            clearItemLines.SetValue(value);
        }

        public void SetClearExpenseLines(bool value)
        {
            clearExpenseLines.SetValue(value);
        }

        public bool IsClearItemLinesRequested()
        {
			// With no item line list this reports false, whatever the stored flag holds.
			return (GetLineItems() == null)
				? false
				: GetXText();
		}

		public void RequestClearItemLines(bool value)
		{
			// Passing false does nothing: neither the flag nor the list changes. Only
			// SetClearItemLines can turn the flag off.
			if (value && GetLineItems() != null)
			{
				SetClearItemLines(true);
				GetLineItems().Clear();
			}
		}

		public bool GetCompanyFileName()
		{
			// The base call is needed because this class's own IsIncludeLinkedTxns returns txnId
			// text, while TransactionLineBase's returns the expense line list.
			return (base.IsIncludeLinkedTxns() == null)
				? false
				: ResetMessageSetId();
		}

		public void RequestClearExpenseLines(bool value)
		{
			// The same rule applies as for item lines: false, or a missing expense list, leaves
			// everything unchanged.
			if (value && base.IsIncludeLinkedTxns() != null)
			{
				SetClearExpenseLines(true);
				base.IsIncludeLinkedTxns().Clear();
			}
		}

		protected internal override string GetSessionParameter(ConfigSource property)
		{
			if (property.NameEquals("ClearExpenseLinesFlag")) 
			{
				if (property.IsRead() == false)
				{
					RequestClearExpenseLines(property.GetBoolValue());
					// A write returns an empty string; a read goes on to report the flag.
					return "";
				}
				// A read gives "False" when there is no expense line list; otherwise it reports
				// the ResetMessageSetId result as text.
				return GetCompanyFileName() ? "True" : "False";
			} 
			else if (property.NameEquals("ClearItemLinesFlag")) 
			{
				if (property.IsRead() == false)
				{
					RequestClearItemLines(property.GetBoolValue());
					return "";
				}
				return IsClearItemLinesRequested() ? "True" : "False";	
			} 
			
			// Any other property name goes to the base class.
			return base.GetSessionParameter (property);

		}
	}
}
