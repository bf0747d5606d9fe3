/*
 * Represents one purchase order line. It reuses the inherited item-line fields and adds a part
 * number, a received quantity and a manual-close flag, then lays all 18 fields out in Fields
 * during OnInitialized. The setters for the added fields call EnsureEditableLine before writing.
 */
namespace QbXml.Transactions
{
    internal sealed class PurchaseOrderLine : ItemLineItem
    {
        private BoolField manuallyClosed;
        private TextField partNumber;
        private NumericTextField receivedQuantity;

        public PurchaseOrderLine()
        {
            this.Initialize("PurchaseOrderLine", 1, 1, 2);
        }

        /// <summary>
        /// This is the constructor LineItemField.AddLine uses. The string is both applied through
        /// SetValue and kept as FallbackValue.
        /// </summary>
        public PurchaseOrderLine(string value)
        {
            this.Initialize("PurchaseOrderLine", 1, 1, 2);
            this.SetValue(value);
            ((OptionalField)this).FallbackValue = value;
        }

        protected internal override void OnInitialized()
        {
            // The base runs first so that the inherited fields placed below already exist. The
            // three added fields are created with a null owner.
            base.OnInitialized();
            manuallyClosed = new BoolField((object)null, 0, "IsManuallyClosed", "IsManuallyClosed", 2, 1, 2);
            partNumber = new TextField((object)null, "", "PartNumber", "ManufacturerPartNumber", 1, 1, 2);
            receivedQuantity = new NumericTextField((object)null, "", "ReceivedQuantity", "ReceivedQuantity", 2, 2, 0);
            // Only the part number receives a required version, 7.0.
            partNumber.SetRequiredVersion("7.0");
            // FieldCount is reset to 0 and incremented on each assignment, ending at 18 to match
            // the array size. Adding a field requires a larger array.
            FieldCount = 0;
            Fields = new DataField[18];
            Fields[FieldCount++] = ListIdField;
            Fields[FieldCount++] = Item;
            Fields[FieldCount++] = ReferenceField;
            Fields[FieldCount++] = partNumber;
            Fields[FieldCount++] = Description;
            Fields[FieldCount++] = ObjectRefField;
            Fields[FieldCount++] = NameField;
            Fields[FieldCount++] = Rate;
            Fields[FieldCount++] = ((StandardLineItem)this).Class;
            Fields[FieldCount++] = Amount;
            Fields[FieldCount++] = ((StandardLineItem)this).Customer;
            Fields[FieldCount++] = ServiceDate;
            Fields[FieldCount++] = ((StandardLineItem)this).SalesTaxCode;
            Fields[FieldCount++] = receivedQuantity;
            Fields[FieldCount++] = manuallyClosed;
            Fields[FieldCount++] = OverrideItemAccount;
            Fields[FieldCount++] = ExtraText1;
            Fields[FieldCount++] = ExtraText2;
        }

        public string OwnerHasKey()
        {
            return partNumber.OwnerLacksValue();
        }

        public int OwnerLacksValue()
        {
            return manuallyClosed.OwnerLacksValue();
        }

        public string GetOrdinal()
        {
            return receivedQuantity.OwnerLacksValue();
        }

        /// <summary>
        /// Writes value into partNumber with SetValueAndMark after EnsureEditableLine has run; no
        /// version is set.
        /// </summary>
        public void SetRequiredVersion(string value)
        {
            this.EnsureEditableLine();
            partNumber.SetValueAndMark(value);
        }

        /// <summary>
        /// Like the part-number setter, calls EnsureEditableLine before writing the flag.
        /// </summary>
        public void SetIsManuallyClosed(int value)
        {
            this.EnsureEditableLine();
            manuallyClosed.SetValue(value);
        }
    }
}
