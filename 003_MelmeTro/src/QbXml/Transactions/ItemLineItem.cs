/*
 * Describes an item line on a transaction. It adds price level, inventory site, taxable flag, rate
 * or rate percent, service date, two Other text fields, and serial or lot numbers to the fields of
 * StandardLineItem. OnInitialized creates these fields, sets the minimum version each one needs,
 * and lists them with the inherited fields in one ordered Fields array. The setters first call
 * EnsureEditableLine, then keep exclusive choices consistent: only one of rate, rate percent and
 * price level, and only one of serial and lot number. BuildFieldsXml cuts a level-1 subtotal line
 * down to its list ID and item.
 */
namespace QbXml.Transactions
{
    internal class ItemLineItem : StandardLineItem
    {
        protected internal ListReferenceField PriceLevel;

        protected internal ListReferenceField InventorySite;

        protected internal BoolField IsTaxable;

        protected internal DollarAmount Rate;

        protected internal NumericTextField RatePercent;

        protected internal DateField ServiceDate;

        protected internal TextField ExtraText1;

        protected internal TextField ExtraText2;

        protected internal TextField SerialNumber;

        protected internal TextField LotNumber;

        public ItemLineItem()
        {
            Initialize("Items Undefined", 1, 1, 2);
        }

        public ItemLineItem(string value)
        {
            Initialize("Items Undefined", 1, 1, 2);
            // FallbackValue is assigned only after SetValue returns, so it stays unset if SetValue
            // throws.
            SetValue(value);
            FallbackValue = value;
        }

        protected internal override void OnInitialized()
        {
            // The base call comes first. SalesTaxCode and the other inherited fields used below
            // are dereferenced here, so they must already be set when the base call returns.
            base.OnInitialized();
            PriceLevel = new ListReferenceField(null, "", "PriceLevel", "PriceLevelRef", 1, 1, 2);
            InventorySite = new ListReferenceField(null, "", "InventorySite", "InventorySiteRef", 1, 1, 2);
            IsTaxable = new BoolField((object)null, 0, "IsTaxable", "IsTaxable", 1, 1, 2);
            Rate = new DollarAmount((object)null, "", "Rate", "Rate", 1, 1, 2);
            RatePercent = new NumericTextField((object)null, "", "RatePercent", "RatePercent", 1, 1, 2);
            ServiceDate = new DateField((object)null, "", "ServiceDate", "ServiceDate", 1, 1, 2);
            ExtraText1 = new TextField((object)null, "", "Other1", "Other1", 1, 1, 2);
            ExtraText2 = new TextField((object)null, "", "Other2", "Other2", 1, 1, 2);
            SerialNumber = new TextField((object)null, "", "SerialNumber", "SerialNumber", 1, 1, 2);
            LotNumber = new TextField((object)null, "", "LotNumber", "LotNumber", 1, 1, 2);
            // Minimum versions are 4.0 for price level and the taxable flag, 10.0 for inventory
            // site, 6.0 for Other1 and Other2, 1.0 for the sales tax code, and 11.0 for serial and
            // lot numbers. Rate, RatePercent and ServiceDate get no minimum here.
            PriceLevel.SetRequiredVersion("4.0");
            InventorySite.SetRequiredVersion("10.0");
            IsTaxable.SetRequiredVersion("4.0");
            ExtraText1.SetRequiredVersion("6.0");
            ExtraText2.SetRequiredVersion("6.0");
            SalesTaxCode.SetRequiredVersion("1.0");
            SerialNumber.SetRequiredVersion("11.0");
            LotNumber.SetRequiredVersion("11.0");
            // Canadian and UK editions use the TaxCodeRef tag for the sales tax code.
            SalesTaxCode.SetCanadianTag("TaxCodeRef");
            SalesTaxCode.SetUkTag("TaxCodeRef");
            // Twenty fields fill the twenty-slot array exactly, so adding another field means
            // enlarging the array first. Fields holds them in the order written here.
            FieldCount = 0;
            Fields = new DataField[20];
            DataField[] k = Fields;
            int j = FieldCount;
            FieldCount = j + 1;
            k[j] = ListIdField;
            DataField[] k2 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k2[j] = Item;
            DataField[] k3 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k3[j] = ReferenceField;
            DataField[] k4 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k4[j] = Description;
            DataField[] k5 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k5[j] = ObjectRefField;
            DataField[] k6 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k6[j] = NameField;
            DataField[] k7 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k7[j] = Rate;
            DataField[] k8 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k8[j] = RatePercent;
            DataField[] k9 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k9[j] = PriceLevel;
            DataField[] k10 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k10[j] = Class;
            DataField[] k11 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k11[j] = Amount;
            DataField[] k12 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k12[j] = InventorySite;
            DataField[] k13 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k13[j] = SerialNumber;
            DataField[] k14 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k14[j] = LotNumber;
            DataField[] k15 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k15[j] = ServiceDate;
            DataField[] k16 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k16[j] = SalesTaxCode;
            DataField[] k17 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k17[j] = IsTaxable;
            DataField[] k18 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k18[j] = OverrideItemAccount;
            DataField[] k19 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k19[j] = ExtraText1;
            DataField[] k20 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k20[j] = ExtraText2;
        }

        /// <summary>
        /// These getters return OwnerLacksValue of one field each: GetOwner for Rate, OwnerHasId
        /// for RatePercent, OwnerHasName for ServiceDate, OwnerHasKey for ExtraText1,
        /// OwnerLacksValue for ExtraText2, MarkModified for InventorySite, IsModified for
        /// SerialNumber and MarkForced for LotNumber. GetOrdinal instead returns
        /// InventorySite.GetOrdinal().
        /// </summary>
        public string GetOwner()
        {
            string result = Rate.OwnerLacksValue();
            return result;
        }

        public string OwnerHasId()
        {
            string result = RatePercent.OwnerLacksValue();
            return result;
        }

        public string OwnerHasName()
        {
            string result = ServiceDate.OwnerLacksValue();
            return result;
        }

        public string OwnerHasKey()
        {
            string result = ExtraText1.OwnerLacksValue();
            return result;
        }

        public string OwnerLacksValue()
        {
            string result = ExtraText2.OwnerLacksValue();
            return result;
        }

        public string GetOrdinal()
        {
            string result = InventorySite.GetOrdinal();
            return result;
        }

        public string MarkModified()
        {
            string result = InventorySite.OwnerLacksValue();
            return result;
        }

        public string IsModified()
        {
            string result = SerialNumber.OwnerLacksValue();
            return result;
        }

        public string MarkForced()
        {
            string result = LotNumber.OwnerLacksValue();
            return result;
        }

        public void GetFieldValue(string value)
        {
            // Every setter below calls EnsureEditableLine before changing anything, so if it
            // throws, the line is left as it was.
            EnsureEditableLine();
            ((TextField)ServiceDate).SetValueAndMark(value);
        }

        public void SetTypeName(string value)
        {
            EnsureEditableLine();
            ExtraText1.SetValueAndMark(value);
        }

        public void SetModTag(string value)
        {
            EnsureEditableLine();
            ExtraText2.SetValueAndMark(value);
        }

        /// <summary>
        /// SetEntityTypeName and SetValueText both target InventorySite, the first by full name and
        /// the second through SetXmlTag.
        /// </summary>
        public void SetEntityTypeName(string value)
        {
            EnsureEditableLine();
            InventorySite.SetFullName(value);
        }

        public void SetValueText(string value)
        {
            EnsureEditableLine();
            InventorySite.SetXmlTag(value);
        }

        public void SetOtherText(string value)
        {
            EnsureEditableLine();
            // Serial and lot numbers exclude each other: setting one marks the other as not
            // included and empties it, so the last call wins.
            LotNumber.SetIncluded(false);
            LotNumber.SetValue2("");
            SerialNumber.SetValueAndMark(value);
        }

        public void SetClassName(string value)
        {
            EnsureEditableLine();
            SerialNumber.SetIncluded(false);
            SerialNumber.SetValue2("");
            LotNumber.SetValueAndMark(value);
        }

        /// <summary>
        /// Rate, RatePercent and PriceLevel exclude each other in the same way, and each of the
        /// four setters keeps only the field it sets. For example, SetRate followed by
        /// SetPriceLevelName leaves only the price level.
        /// </summary>
        public virtual void SetRate(string value)
        {
            EnsureEditableLine();
            Rate.ParseAmount(value);
            RatePercent.SetIncluded(false);
            RatePercent.SetTextValue("");
            PriceLevel.SetIncluded(false);
            PriceLevel.SetValue("");
        }

        public virtual void SetRatePercent(string value)
        {
            EnsureEditableLine();
            RatePercent.SetXmlTag(value);
            Rate.SetIncluded(false);
            Rate.SetText("");
            PriceLevel.SetIncluded(false);
            PriceLevel.SetValue("");
        }

        public virtual void SetPriceLevelName(string value)
        {
            EnsureEditableLine();
            PriceLevel.SetFullName(value);
            Rate.SetIncluded(false);
            Rate.SetText("");
            RatePercent.SetIncluded(false);
            RatePercent.SetTextValue("");
        }

        public virtual void SetPriceLevelRef(string value)
        {
            EnsureEditableLine();
            PriceLevel.SetXmlTag(value);
            Rate.SetIncluded(false);
            Rate.SetText("");
            RatePercent.SetIncluded(false);
            RatePercent.SetTextValue("");
        }

        protected internal override string BuildFieldsXml()
        {
            string obj;
            // base.GetOwner() is the inherited member, not this class's GetOwner, which returns
            // Rate's value. When the requested level is 1 and that value equals subtotal in any
            // letter case, only the list ID and the item are serialized at that level; otherwise
            // the base builds all fields.
            if (RequestedLevel != 1 || !HttpText.EqualsIgnoreCase(base.GetOwner(), "subtotal"))
            {
                obj = base.BuildFieldsXml();
            }
            else
            {
                obj = ListIdField.SerializeAt(RequestedLevel) + base.Item.SerializeAt(RequestedLevel);
            }
            return obj;
        }
    }
}
