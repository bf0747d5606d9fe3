/*
 * Groups the purchase-side values of an item: cost, description, date, a preferred vendor and
 * three account references. Every field is owned by this object and built with N/A as its XML tag.
 * The accessors follow fixed patterns. Value getters read OwnerLacksValue, Name getters read
 * GetOrdinal and Id getters read ToXmlValue. Value setters call SetXmlTag and Name setters call
 * SetFullName.
 */
using System;

namespace QbXml.Transactions
{
    sealed class ItemPurchaseInfo : ICloneable
    {
        /// <summary>
        /// MemberwiseClone makes a shallow copy, so the clone and this object share the same seven
        /// field objects.
        /// </summary>
        public object Clone()
        {
            object result = MemberwiseClone();
            return result;
        }
        ///XML:PurchaseCost|N/A
        internal DollarAmount PurchaseCost = null;
        ///XML:PurchaseDescription|N/A
        internal TextField PurchaseDescription = null;
        ///XML:PurchaseDate|N/A
        internal DateField PurchaseDate = null;
        /// <summary>
        /// Each of these four references has its own Value, Name and Id accessors below, all
        /// working through the same field object.
        /// </summary>
        internal ListReferenceField PreferredVendor = null;
        internal ListReferenceField ExpenseAccount = null;
        internal ListReferenceField CogsAccount = null;
        internal ListReferenceField AssetAccount = null;

        /// <summary>
        /// All seven fields share the same usage numbers except ExpenseAccount, whose second number
        /// is 2 instead of 0.
        /// </summary>
        public ItemPurchaseInfo()
        {
            PurchaseDate = (new DateField(this, "", "PurchaseDate", "N/A", 0, 0, 2));
            PurchaseCost = (new DollarAmount(this, "", "PurchaseCost", "N/A", 0, 0, 2));
            PurchaseDescription = (new TextField(this, "", "PurchaseDescription", "N/A", 0, 0, 2));
            PreferredVendor = (new ListReferenceField(this, "", "PurchasePreferredVendor", "N/A", 0, 0, 2));
            ExpenseAccount = (new ListReferenceField(this, "", "PurchaseExpenseAccount", "N/A", 0, 2, 2));
            CogsAccount = (new ListReferenceField(this, "", "PurchaseCOGSAccount", "N/A", 0, 0, 2));
            AssetAccount = (new ListReferenceField(this, "", "PurchaseAssetAccount", "N/A", 0, 0, 2));
        }
        /// <summary>
        /// Each plain getter returns its field's OwnerLacksValue string. The reference fields also
        /// get a Name getter through GetOrdinal.
        /// </summary>
        public string GetPurchaseCostValue()
        {
            string result = this.PurchaseCost.OwnerLacksValue();
            return result;
        }
        public string GetPurchaseDateValue()
        {
            string result = PurchaseDate.OwnerLacksValue();
            return result;
        }
        public string GetPurchaseDescriptionValue()
        {
            string result = PurchaseDescription.OwnerLacksValue();
            return result;
        }
        public string GetAssetAccountValue()
        {
            string result = AssetAccount.OwnerLacksValue();
            return result;
        }
        public string GetAssetAccountName()
        {
            string result = AssetAccount.GetOrdinal();
            return result;
        }
        public string GetCogsAccountValue()
        {
            string result = CogsAccount.OwnerLacksValue();
            return result;
        }
        public string GetCogsAccountName()
        {
            string result = CogsAccount.GetOrdinal();
            return result;
        }
        public string GetExpenseAccountValue()
        {
            string result = ExpenseAccount.OwnerLacksValue();
            return result;
        }
        public string GetExpenseAccountName()
        {
            string result = ExpenseAccount.GetOrdinal();
            return result;
        }
        public string GetPreferredVendorValue()
        {
            string result = PreferredVendor.OwnerLacksValue();
            return result;
        }
        public string GetPreferredVendorName()
        {
            string result = PreferredVendor.GetOrdinal();
            return result;
        }
        /// <summary>
        /// The setters for a reference come in pairs. The Value form writes the field's XmlTag and
        /// the Name form writes its FullName, so the two can be set separately.
        /// </summary>
        public void SetAssetAccountValue(string v)
        {
            AssetAccount.SetXmlTag(v);
        }
        public void SetAssetAccountName(string value)
        {
            AssetAccount.SetFullName(value);
        }
        public void SetCogsAccountValue(string value)
        {
            CogsAccount.SetXmlTag(value);
        }
        public void SetCogsAccountName(string value)
        {
            CogsAccount.SetFullName(value);
        }
        public void SetExpenseAccountValue(string value)
        {
            ExpenseAccount.SetXmlTag(value);
        }
        public void SetExpenseAccountName(string value)
        {
            ExpenseAccount.SetFullName(value);
        }
        public void SetPreferredVendorValue(string value)
        {
            PreferredVendor.SetXmlTag(value);
        }
        public void SetPreferredVendorName(string value)
        {
            PreferredVendor.SetFullName(value);
        }
        /// <summary>
        /// The three scalar setters pass the string straight to the field's SetValue.
        /// </summary>
        public void SetPurchaseDescription(string value)
        {
            PurchaseDescription.SetValue(value);
        }
        public void SetPurchaseDate(string value)
        {
            PurchaseDate.SetValue(value);
        }
        public void SetPurchaseCost(string value)
        {
            this.PurchaseCost.SetValue(value);
        }
        /// <summary>
        /// The Id getters return ToXmlValue, a third view of each reference beside the Value and
        /// Name getters.
        /// </summary>
        public string GetAssetAccountId()
        {
            string result = AssetAccount.ToXmlValue();
            return result;
        }
        public string GetCogsAccountId()
        {
            string result = CogsAccount.ToXmlValue();
            return result;
        }
        public string GetExpenseAccountId()
        {
            string result = ExpenseAccount.ToXmlValue();
            return result;
        }
        public string GetPreferredVendorId()
        {
            string result = PreferredVendor.ToXmlValue();
            return result;
        }
    }
}
