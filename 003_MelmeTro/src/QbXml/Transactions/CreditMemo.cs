/*
 * Defines a credit memo as a receivable transaction. ClearState rebuilds its field objects and
 * places them in a 43-slot Fields table, and the property handler routes per-line inventory
 * settings to single credit memo lines. Slot 34 holds CreditMemoLines, the index
 * GetSecondaryLinkIndex reports, while GetPrimaryLinkIndex returns -1. Modifying a credit memo is
 * refused below QBXML version 3.0 with status 752.
 */
using QbXml.Transactions;

namespace QbXml.Transactions {
	internal sealed class CreditMemo: ReceivableTransactionBase {

		internal DollarAmount									TotalAmount; 	// TotalAmount
		internal DollarAmount									CreditRemaining; 	// CreditRemaining
		internal TextListItemField									CreditMemoLines;	// CreditMemoLineRet
		
		internal override string ObjectName() {
			return "CreditMemo";
		}

		internal override int GetSecondaryLinkIndex() {
			return 34;
		}

		internal override int GetPrimaryLinkIndex() {
			return -1;
		}

		protected internal override void ClearState() {
			// The base call runs first because the slots below read inherited fields such as TxnId
			// and Customer, which must exist by then.
			base.ClearState();
			// Fields is replaced with a fresh array after the base call, and FieldCount must stay
			// equal to its length of 43.
			Fields = new DataField[43];
			FieldCount = 43;
			TotalAmount	= new DollarAmount(this, "",       "TotalAmount", "TotalAmount",               2, 2, 0); 																// TotalAmount
			CreditRemaining	= new DollarAmount(this, "",       "CreditRemaining","CreditRemaining",         2, 2, 0); 																// CreditRemaining
			// ItemRef and ChildQuery are inherited members reused here for the TemplateRef
			// reference and the LinkedTxn list; ItemRef alone gets required version 3.0.
			ItemRef	= new ListReferenceField(this, "",       "Template",    "TemplateRef",                    1, 1, 2);																	// Template
			ChildQuery	= new TextListField(this, "LinkedTxn", "", "LinkedTxn", "", 2, 2, 0); // LinkedTxn

			CreditMemoLines	= new TextListItemField(this, "CreditMemoLine", "CreditMemoLineGroup", "CreditMemoLineRet", "CreditMemoLineGroupRet", 1, 1, 2);   	// CreditMemoLineRet, CreditMemoLineGroupRet(s)

			ItemRef.SetRequiredVersion("3.0");

			// Slots are filled out of numeric order, but every index from 0 to 42 gets exactly one
			// field. The index, not the line order, sets each field's place, and slot 34 must stay
			// CreditMemoLines to match GetSecondaryLinkIndex.
			Fields[0] = this.TxnId;
			Fields[1] = this.TimeCreated;
			Fields[2] = this.TimeModified;
			Fields[3] = this.EditSequence;
			Fields[4] = this.TxnNumber;
			Fields[5] = this.Customer;
			Fields[7] = this.ArAccount;
			Fields[10] = this.RefNumber;
			Fields[9] = this.TxnDate;
			Fields[19] = this.ShipDate;
			Fields[16] = this.DueDate;
			Fields[34] = this.CreditMemoLines;
			Fields[12] = this.ShipAddress;
			Fields[11] = this.BillAddress;
			Fields[20] = this.ShipMethod;
			Fields[21] = this.Subtotal2;
			Fields[22] = this.TaxItem;
			Fields[24] = this.SalesTaxTotal;
			Fields[25] = this.TotalAmount;
			Fields[26] = this.Memo;
			Fields[27] = this.CustomerMessage;
			Fields[28] = this.IsToBePrinted;
			Fields[29] = this.IsToBeEmailed;
			Fields[30] = this.IsTaxIncluded;
			Fields[17] = this.SalesRep;
			Fields[13] = this.IsPending;
			Fields[14] = this.PoNumber;
			Fields[15] = this.Terms;
			Fields[31] = this.CustomerSalesTax;
			Fields[32] = this.Other;
			Fields[23] = this.SalesTaxPercentage;
			Fields[18] = this.Fob;
			Fields[6] = this.ItemClass;
			Fields[35] = this.ChildQuery;
			Fields[36] = this.Subtotal;
			Fields[37] = this.Balance;
			Fields[38] = this.CurrencyCode;
			Fields[8] = this.ItemRef;
			Fields[39] = this.CreditRemaining;
			Fields[40] = this.Currency;
			Fields[41] = this.BillAddressBlock;
			Fields[42] = this.ShipAddressBlock;
			Fields[33] = this.ExchangeRate;
		}

		public CreditMemo(object source, object connection): base(connection) {
			// Listener is set only when source is a SourceTransaction, so any other object, null
			// included, is ignored. ClearState then builds the fields after the base constructor
			// has run.
			if (source is SourceTransaction) {
				Listener = (SourceTransaction) source;
			}
			ClearState();
		}

		public string GetTotalAmountListId() {
			string result;

			result = this.TotalAmount.OwnerLacksValue();
			return result;
		}

		public override ConnectionList GetLineItems() {
			ConnectionList result;

			result = this.CreditMemoLines.GetOwner();
			return result;
		}

		public ConnectionList GetLinkedTxns() {
			ConnectionList result;

			result = this.ChildQuery.GetOwner();
			return result;
		}

		protected internal override void ThrowUpdateNotSupported() {
			if (!IsVersionSupported("3.0")) {
				throw (new QbStatusException(752, "QBXMLVersion must be 3.0 or higher to modify Credit Memos."));
			}
		}

		protected internal override string GetSessionParameter(ConfigSource property) {
			int index;
			string result;

			// Each LineItems property uses the property index to pick a line from CreditMemoLines
			// and casts it to CreditMemoLine, so every item in that list must be a CreditMemoLine.
			// Reads return a string from the line: InventorySiteId via MarkModified,
			// InventorySiteName via GetOrdinal, SerialNumber via IsModified and LotNumber via
			// MarkForced. Writes pass the value to SetValueText, SetEntityTypeName, SetOtherText
			// or SetClassName and return Constants.EmptyValue.
			if (property.NameEquals("LineItems.InventorySiteId")) {
				index = property.GetIndex();
				if (property.IsRead()) {
					result = ((CreditMemoLine) this.CreditMemoLines.GetOwner().GetItem(index)).MarkModified();
				} else {
					((CreditMemoLine) this.CreditMemoLines.GetOwner().GetItem(index)).SetValueText(property.GetValue());
					result = Constants.EmptyValue;
				}
			} else if (property.NameEquals("LineItems.InventorySiteName")) {
				index = property.GetIndex();
				if (property.IsRead()) {
					result = ((CreditMemoLine) this.CreditMemoLines.GetOwner().GetItem(index)).GetOrdinal();
				} else {
					((CreditMemoLine) this.CreditMemoLines.GetOwner().GetItem(index)).SetEntityTypeName(property.GetValue());
					result = Constants.EmptyValue;
				}
			} else if (property.NameEquals("LineItems.SerialNumber")) {
				index = property.GetIndex();
				if (property.IsRead()) {
					result = ((CreditMemoLine) this.CreditMemoLines.GetOwner().GetItem(index)).IsModified();
				} else {
					((CreditMemoLine) this.CreditMemoLines.GetOwner().GetItem(index)).SetOtherText(property.GetValue());
					result = Constants.EmptyValue;
				}
			} else if (property.NameEquals("LineItems.LotNumber")) {
				index = property.GetIndex();
				if (property.IsRead()) {
					result = ((CreditMemoLine) this.CreditMemoLines.GetOwner().GetItem(index)).MarkForced();
				} else {
					((CreditMemoLine) this.CreditMemoLines.GetOwner().GetItem(index)).SetClassName(property.GetValue());
					result = Constants.EmptyValue;
				}
			} else {
				// Any other property name goes to the base handler, and its result is returned
				// unchanged.
				result = base.GetSessionParameter(property);
			}
			return result;
		}
	}
}
