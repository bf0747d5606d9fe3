/*
 * Holds one item line that is written as a modify element, built on ItemLineItem with a fixed list
 * of nineteen fields. The string constructor parses the given line and keeps the original text as
 * FallbackValue. ToXml sets the requested level to 1 before every serialization.
 */
namespace QbXml.Transactions
{
    sealed class ItemLineMod : ItemLineItem
    {
        ///XML:IsManuallyClosed
        private BoolField isManuallyClosed = null;
        public ItemLineMod() :base()
        {
            Initialize("Items Undefined", 1, 1, 2);
        }
        /// <summary>
        /// This constructor doesn't chain to the parameterless one, so it repeats the Initialize
        /// call itself before parsing the line.
        /// </summary>
        public ItemLineMod(string line) 
        {
            Initialize("Items Undefined", 1, 1, 2);
            SetValue(line);
            FallbackValue = line;
        }
        /// <summary>
        /// Falls back to ItemLineMod when the base type name is null.
        /// </summary>
        public override string GetTypeName()
        {
            string typeName = base.GetTypeName();
            string result = typeName == null ? "ItemLineMod" : typeName;
            return result;
        }
        internal override string ToXml()
        {
            RequestedLevel = 1;
            string result = base.ToXml();
            return result;
        }
        /// <summary>
        /// Runs the base setup first, then replaces Fields with nineteen inherited fields in the
        /// order listed here. The array size must match the number of assignments. isManuallyClosed
        /// is created here but kept outside Fields and is reached through OwnerHasKey and
        /// SetManuallyClosed.
        /// </summary>
        internal protected override void OnInitialized()
        {
            base.OnInitialized();
            this.isManuallyClosed = (new BoolField(null, 0, "IsManuallyClosed", "IsManuallyClosed", 2, 1, 2));

            FieldCount = 0;
            Fields = (new DataField[19]);
            Fields[FieldCount++] = ListIdField;
            Fields[FieldCount++] = Item;
            Fields[FieldCount++] = ReferenceField;
            Fields[FieldCount++] = Description;
            Fields[FieldCount++] = ObjectRefField;
            Fields[FieldCount++] = NameField;
            Fields[FieldCount++] = Rate;
            Fields[FieldCount++] = RatePercent;
            Fields[FieldCount++] = PriceLevel;
            Fields[FieldCount++] = Cost;
            Fields[FieldCount++] = Customer;
            Fields[FieldCount++] = Class;
            Fields[FieldCount++] = Amount;
            Fields[FieldCount++] = ServiceDate;
            Fields[FieldCount++] = SalesTaxCode;
            Fields[FieldCount++] = BillableStatus;
            Fields[FieldCount++] = OverrideItemAccount;
            Fields[FieldCount++] = ExtraText1;
            Fields[FieldCount++] = ExtraText2;
        }
        public int OwnerHasKey()
        {
            int result = this.isManuallyClosed.OwnerLacksValue();
            return result;
        }
        public void SetManuallyClosed(int value)
        {
            this.isManuallyClosed.SetValue(value);
        }
    }
}
