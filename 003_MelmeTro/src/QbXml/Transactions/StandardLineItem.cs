/*
 * Represents one transaction line with item, item group, description, quantity, unit, cost,
 * amount, customer, class, sales tax code, billable status and override account fields.
 * OnInitialized creates these field objects and lists them in Fields in a fixed order of 13
 * entries. Getters read single field values and setters write them; most setters are guarded by
 * EnsureEditableLine so that lines belonging to a group cannot be edited here. Clone makes a
 * shallow copy, so a clone shares its field objects with the original.
 */
using System;

namespace QbXml.Transactions
{
    internal class StandardLineItem : AddModField, ICloneable
    {
        protected internal ListReferenceField Item;

        protected internal ListReferenceField Customer;

        protected internal ListReferenceField Class;

        protected internal ListReferenceField SalesTaxCode;

        protected internal ListReferenceField OverrideItemAccount;

        protected internal TextField Description;

        protected internal DollarAmount Amount;

        protected internal DollarAmount Cost;

        protected internal EnumField BillableStatus;

        public StandardLineItem()
        {
            Initialize("StandardItem", 1, 1, 2);
        }

        /// <summary>
        /// The value goes through SetValue and is also saved as FallbackValue.
        /// </summary>
        public StandardLineItem(string value)
        {
            Initialize("StandardItem", 1, 1, 2);
            SetValue(value);
            FallbackValue = value;
        }

        /// <summary>
        /// MemberwiseClone copies references only. Item, Amount, the other field objects and the
        /// Fields array are shared, so a change made through either copy shows in both.
        /// </summary>
        public object Clone()
        {
            object obj = MemberwiseClone();
            return obj;
        }

        /// <summary>
        /// Creates every field with an empty default; only the line id field uses mode 2 and
        /// presence 0. ItemLineItem calls this first and then replaces Fields.
        /// </summary>
        protected internal override void OnInitialized()
        {
            ListIdField = new TextField((object)null, "", "LineId", "TxnLineID", 2, 0, 2);
            Item = new ListReferenceField(null, "", "Item", "ItemRef", 1, 1, 2);
            ReferenceField = new ListReferenceField(null, "", "ItemGroup", "ItemGroupRef", 1, 1, 2);
            Description = new TextField((object)null, "", "Desc", "Desc", 1, 1, 2);
            ObjectRefField = new NumericTextField((object)null, "", "Quantity", "Quantity", 1, 1, 2);
            NameField = new TextField((object)null, "", "UnitOfMeasure", "UnitOfMeasure", 1, 1, 2);
            Cost = new DollarAmount((object)null, "", "Cost", "Cost", 1, 1, 2);
            Amount = new DollarAmount((object)null, "", "Amount", "Amount", 1, 1, 2);
            Customer = new ListReferenceField(null, "", "Customer", "CustomerRef", 1, 1, 2);
            Class = new ListReferenceField(null, "", "Class", "ClassRef", 1, 1, 2);
            SalesTaxCode = new ListReferenceField(null, "", "SalesTaxCode", "SalesTaxCodeRef", 1, 1, 2);
            BillableStatus = new EnumField(null, 0, "BillableStatus", "BillableStatus", 1, 1, 2, 3);
            OverrideItemAccount = new ListReferenceField(null, "", "OverrideItemAccount", "OverrideItemAccountRef", 1, 1, 2);
            // Unit of measure needs version 7.0, sales tax code 6.0, and billable status and
            // override account 2.0.
            NameField.SetRequiredVersion("7.0");
            SalesTaxCode.SetRequiredVersion("6.0");
            BillableStatus.SetRequiredVersion("2.0");
            OverrideItemAccount.SetRequiredVersion("2.0");
            // Billable status stores the numbers 1 to 3 for its three names; GetBillableStatus and
            // SetBillableStatus work with those numbers.
            BillableStatus.SetChoice("Billable", 1);
            BillableStatus.SetChoice("NotBillable", 2);
            BillableStatus.SetChoice("HasBeenBilled", 3);
            // Fields gets exactly 13 entries. ItemLineItem builds its own list, so a field added
            // here must also be added there to be in that list.
            FieldCount = 0;
            Fields = new DataField[13];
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
            k7[j] = Cost;
            DataField[] k8 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k8[j] = Amount;
            DataField[] k9 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k9[j] = Customer;
            DataField[] k10 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k10[j] = Class;
            DataField[] k11 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k11[j] = SalesTaxCode;
            DataField[] k12 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k12[j] = BillableStatus;
            DataField[] k13 = Fields;
            j = FieldCount;
            FieldCount = j + 1;
            k13[j] = OverrideItemAccount;
        }

        /// <summary>
        /// For each list reference, GetOrdinal gives one value and OwnerLacksValue the other.
        /// GetOwner and OwnerHasId read Item, GetOrdinal and MarkModified read Class, MarkForced
        /// and IsForced read SalesTaxCode, and GetPresence and GetFieldName read
        /// OverrideItemAccount. OwnerHasName, OwnerHasKey, OwnerLacksValue and IsModified return
        /// description, quantity, unit of measure and amount.
        /// </summary>
        public string GetOwner()
        {
            string result = Item.GetOrdinal();
            return result;
        }

        public string OwnerHasId()
        {
            string result = Item.OwnerLacksValue();
            return result;
        }

        public string OwnerHasName()
        {
            string result = Description.OwnerLacksValue();
            return result;
        }

        public string OwnerHasKey()
        {
            string result = ObjectRefField.OwnerLacksValue();
            return result;
        }

        public string OwnerLacksValue()
        {
            string result = NameField.OwnerLacksValue();
            return result;
        }

        public string GetOrdinal()
        {
            string result = Class.GetOrdinal();
            return result;
        }

        public string MarkModified()
        {
            string result = Class.OwnerLacksValue();
            return result;
        }

        public string IsModified()
        {
            string result = Amount.OwnerLacksValue();
            return result;
        }

        public string MarkForced()
        {
            string result = SalesTaxCode.GetOrdinal();
            return result;
        }

        public string IsForced()
        {
            string result = SalesTaxCode.OwnerLacksValue();
            return result;
        }

        public string GetPresence()
        {
            string result = OverrideItemAccount.GetOrdinal();
            return result;
        }

        public string GetFieldName()
        {
            string result = OverrideItemAccount.OwnerLacksValue();
            return result;
        }

        /// <summary>
        /// Item group, cost, customer and billable status values have plainly named getters below.
        /// </summary>
        public string GetItemGroupName()
        {
            string result = ReferenceField.GetOrdinal();
            return result;
        }

        public string GetItemGroupRef()
        {
            string result = ReferenceField.OwnerLacksValue();
            return result;
        }

        public int GetBillableStatus()
        {
            int result = BillableStatus.OwnerLacksValue();
            return result;
        }

        public string GetCost()
        {
            string result = Cost.OwnerLacksValue();
            return result;
        }

        public string GetCustomerRef()
        {
            string result = Customer.OwnerLacksValue();
            return result;
        }

        public string GetCustomerName()
        {
            string result = Customer.GetOrdinal();
            return result;
        }

        /// <summary>
        /// GetFieldValue sets Item through SetFullName, and SetTypeName sets it through SetXmlTag.
        /// The same pair of calls serves Class, SalesTaxCode, OverrideItemAccount, ReferenceField
        /// and Customer.
        /// </summary>
        public void GetFieldValue(string value)
        {
            EnsureEditableLine();
            Item.SetFullName(value);
        }

        public void SetTypeName(string value)
        {
            EnsureEditableLine();
            Item.SetXmlTag(value);
        }

        /// <summary>
        /// The description, quantity and unit of measure setters, like the item group setters, skip
        /// EnsureEditableLine, so they also work on group lines.
        /// </summary>
        public void SetModTag(string value)
        {
            Description.SetValueAndMark(value);
        }

        public void SetEntityTypeName(string value)
        {
            ObjectRefField.SetXmlTag(value);
        }

        public void SetValueText(string value)
        {
            NameField.SetValueAndMark(value);
        }

        public void SetOtherText(string value)
        {
            EnsureEditableLine();
            Class.SetFullName(value);
        }

        public void SetClassName(string value)
        {
            EnsureEditableLine();
            Class.SetXmlTag(value);
        }

        /// <summary>
        /// Parses the text into Amount.
        /// </summary>
        public void SetRequiredVersion(string value)
        {
            EnsureEditableLine();
            Amount.ParseAmount(value);
        }

        public void SetExtraTag(string value)
        {
            EnsureEditableLine();
            SalesTaxCode.SetFullName(value);
        }

        public void SetTagPath(string value)
        {
            EnsureEditableLine();
            SalesTaxCode.SetXmlTag(value);
        }

        public void SetOverrideAccountRef(string value)
        {
            EnsureEditableLine();
            OverrideItemAccount.SetFullName(value);
        }

        public void SetOverrideAccountName(string value)
        {
            EnsureEditableLine();
            OverrideItemAccount.SetXmlTag(value);
        }

        public void SetItemGroupRef(string value)
        {
            ReferenceField.SetFullName(value);
        }

        public void SetItemGroupName(string value)
        {
            ReferenceField.SetXmlTag(value);
        }

        public void SetBillableStatus(int value)
        {
            EnsureEditableLine();
            BillableStatus.AssignValue(value);
        }

        public void SetCost(string value)
        {
            EnsureEditableLine();
            Cost.ParseAmount(value);
        }

        public void SetCustomerName(string value)
        {
            EnsureEditableLine();
            Customer.SetXmlTag(value);
        }

        public void SetCustomerRef(string value)
        {
            EnsureEditableLine();
            Customer.SetFullName(value);
        }

        /// <summary>
        /// Throws status 818 when base.OwnerHasName() is true. It must run before a setter changes
        /// any field, so nothing is altered on failure.
        /// </summary>
        protected internal void EnsureEditableLine()
        {
            bool editable = !base.OwnerHasName();
            if (!editable)
            {
                throw new QbStatusException(818, "You must use the LineItemGroups component to edit group lines.");
            }
        }
    }
}
