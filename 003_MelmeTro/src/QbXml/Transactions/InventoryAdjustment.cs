/*
 * Holds the header fields and adjustment lines of an inventory adjustment, and exposes them both
 * through methods and by property name. ClearState creates thirteen fields, places them in Fields,
 * and records the slot of the line list, which GetSecondaryLinkIndex reports. GetPrimaryLinkIndex
 * returns -1 because there is no primary aggregate. GetSessionParameter handles per-line lot
 * numbers and the inventory site reference itself and passes every other property name to the base
 * class. SetQbxmlVersion refuses any 1.x version before the base class sees it.
 */
using System;

namespace QbXml.Transactions
{
	internal sealed class InventoryAdjustment : TransactionQuery
	{
		private TextField txnId; //TxnID
		private TextField timeCreated; //TimeCreated
		private TextField timeModified; //TimeModified
		private TextField editSequence; //EditSequence
		private IntField txnNumber; //TxnNumber
		private ListReferenceField accountRef; //AccountRef
		private ListReferenceField inventorySiteRef; //SiteRef
		private DateField txnDate; //TxnDate
		private TextField refNumber; //RefNumber
		private ListReferenceField customerRef; //CustomerRef
		private ListReferenceField classRef; //ClassRef
		private TextField memo; //Memo
		private MemoLineContainer adjustmentLines;
		private int lineListIndex;

		internal override string ObjectName()
		{
			return "InventoryAdjustment";
		}

        public InventoryAdjustment(object owner, object connection) :
            base(connection)
        {
            // Listener is assigned only when owner is an InventoryBase; any other owner, including
            // null, leaves it untouched.
            if (owner is InventoryBase)
            {
                Listener = (InventoryBase)owner;
            }

            ClearState();
        }

        /// <summary>
        /// Initialize  the fields available in this component
        /// </summary>
        protected internal override void ClearState()
        {
            // Thirteen slots for the thirteen appends below.
            Fields = new DataField[13];

			txnId = new TextField(this, "", "Id", "TxnID", 2, 2, 0);
			timeCreated = new TextField(this, "", "TimeCreated", "TimeCreated", 2, 2, 0);	
			timeModified = new TextField(this, "", "TimeModified", "TimeModified", 2, 2, 0);	
			editSequence = new TextField(this, "", "EditSequence", "EditSequence", 2, 2, 2, 16);
			txnNumber = new IntField(this, 0, "TransactionNumber", "TxnNumber", 2, 2, 0);
			accountRef = new ListReferenceField(this, "", "Account","AccountRef", 0, 2, 2);
			// inventorySiteRef is created here, between accountRef and txnDate, but appended after
			// refNumber, so its index in Fields is 8.
			inventorySiteRef = new ListReferenceField(this, "", "InventorySite","InventorySiteRef", 1, 2, 2);
			txnDate = new DateField(this, "", "TransactionDate", "TxnDate", 1, 2, 2);
			refNumber = new TextField(this, "", "RefNumber", "RefNumber", 1, 2, 2, 20);
			customerRef = new ListReferenceField(this, "", "Customer", "CustomerRef", 1, 2, 2);
			classRef = new ListReferenceField(this, "", "Class", "ClassRef", 1, 2, 2);
			memo = new TextField(this, "", "Memo", "Memo", 1, 2, 2, 4095);
			// GetSessionParameter reads this container's items back as AdjustmentLine objects.
			adjustmentLines = new MemoLineContainer(this, "InventoryAdjustmentLine", "","InventoryAdjustmentLineRet", "", 0, 2, 2);

			FieldCount = 0;
			Fields[FieldCount++] = txnId;
			Fields[FieldCount++] = timeCreated;
			Fields[FieldCount++] = timeModified ;
			Fields[FieldCount++] = editSequence ;
			Fields[FieldCount++] = txnNumber ;
			Fields[FieldCount++] = accountRef ;
			Fields[FieldCount++] = txnDate;
			Fields[FieldCount++] = refNumber;
			Fields[FieldCount++] = inventorySiteRef;
			Fields[FieldCount++] = customerRef;
			Fields[FieldCount++] = classRef;
			Fields[FieldCount++] = memo;
			Fields[FieldCount++] = adjustmentLines;

			// After thirteen appends FieldCount is 13, so lineListIndex is 12, the adjustmentLines
			// slot. It must be taken after the last append.
			lineListIndex = FieldCount - 1;
		}	

		public override void SetQbxmlVersion(string version)
		{
			// Example: "1.0" or "1.1" throws 999 before the base is called, while "2.0" reaches
			// the base. The ordinal comparison keeps the prefix test independent of culture, and a
			// null version throws NullReferenceException from StartsWith.
			if (version.StartsWith("1.", StringComparison.Ordinal))
			{
				throw new QbStatusException(999, "The AdjustInventory component requires that QBXMLVersion be 2.0 or higher.");
			}	
			base.SetQbxmlVersion (version);
		}

		public string GetTxnId()
		{
			return txnId.OwnerLacksValue();
		}

		public string IsIncludeLinkedTxns()
		{
			return accountRef.GetOrdinal();
		}

		public string QueryDataExt()
		{
			return accountRef.OwnerLacksValue();
		}

		public string GetXPathText()
		{
			return classRef.OwnerLacksValue();
		}

		public string GetXChildCount()
		{
			return classRef.GetOrdinal();
		}

		public string GetXElement()
		{
			return customerRef.GetOrdinal();
		}

		public string GetXText()
		{
			return customerRef.OwnerLacksValue();
		}

		public string ResetMessageSetId()
		{
			return memo.OwnerLacksValue();
		}

		public string GetRefNumber()
		{
			return refNumber.OwnerLacksValue();
		}

		public string GetCompanyFileName()
		{
			return txnDate.OwnerLacksValue();
		}

        public void SetConnectionString(string value)
        {
            accountRef.SetFullName(value);
        }

        public void SetMessageSetId(string value)
        {
            accountRef.SetXmlTag(value);
        }

        public void BuildGetXml(string value)
        {
            classRef.SetXmlTag(value);
        }

        public void NotifyStatusText(string value)
        {
            classRef.SetFullName(value);
        }

        public void SendRequest(string value)
        {
            customerRef.SetFullName(value);
        }

        public void SetCustomerFullName(string value)
        {
            customerRef.SetXmlTag(value);
        }

        public void SetRefNumber(string value)
        {
            refNumber.SetValueAndMark(value);
        }

        public void SetTxnDate(string value)
        {
            ((TextField)txnDate).SetValueAndMark(value);
        }

        public void SetMemo(string value)
        {
            memo.SetValueAndMark(value);
        }


		/// <summary>
		/// Returns a value identifying this component's QBXML aggregate, if one exists.
		/// </summary>
		internal override int GetPrimaryLinkIndex()
		{
			return -1;
		}

		/// <summary>
		/// Returns a value identifying this component's QBXML list aggregate.
		/// </summary>
		internal override int GetSecondaryLinkIndex()
		{
			// TransactionLineBase reads Fields at this index to get the line list's field name
			// when it resolves line-item property names.
			return lineListIndex;
		}

		public ConnectionList GetDllVersion()
		{
            // This is the same list that GetSessionParameter indexes into for lot numbers.
            return adjustmentLines.GetOwner();
		}

        protected internal override string GetSessionParameter(ConfigSource property)
        {
            if (property.NameEquals("Adjustments.LotNumber"))
            {
                // The property's index selects the adjustment line. Each item is cast to
                // AdjustmentLine, so an item of another type throws InvalidCastException.
                var index = property.GetIndex();

                if (property.IsRead())
                {
                    // A read returns the line's MarkForced result and a write goes through
                    // SetEntityTypeName; both act on that line's lotNumber field.
                    return ((AdjustmentLine)adjustmentLines.GetOwner().GetItem(index)).MarkForced();
                }
                else
                {
                    ((AdjustmentLine)adjustmentLines.GetOwner().GetItem(index)).SetEntityTypeName(property.GetValue()); 
                }
            }
            else if (property.NameEquals("InventorySiteName"))
            {
                if (property.IsRead())
                {
                    // Name reads use GetOrdinal and name writes use SetFullName. The Id branch
                    // below pairs OwnerLacksValue with SetXmlTag instead.
                    return inventorySiteRef.GetOrdinal();
                }
                else
                {
                    inventorySiteRef.SetFullName(property.GetValue());
                }

            }
            else if (property.NameEquals("InventorySiteId"))
            {
                if (property.IsRead())
                {
                    return inventorySiteRef.OwnerLacksValue();
                }
                else
                {
                    inventorySiteRef.SetXmlTag(property.GetValue()); 
                }

            }
            else
            {
                // Names not handled here go to the base, and its result is returned directly.
                return base.GetSessionParameter(property);
            }

            // This is reached only after a write in one of the three handled branches.
            return Constants.EmptyValue;
        }
	}
}
