/*
 * Represents one line inside an item group or an inventory assembly, with an item reference and a
 * quantity as its two fields. SetInventoryMode switches the line's type name and the item
 * reference's tag between the group form and the assembly form. The XML constructor applies that
 * mode before parsing so the tags match the input. Open and close tags, in both the plain and the
 * value forms, are built from GetTag.
 */
using System;

namespace QbXml.Transactions
{
    sealed class ItemGroupLine : AddModField, ICloneable
    {
        ///XML:ItemRef|ItemInventoryRef
        private ListReferenceField itemRef = null;

        public ItemGroupLine() : base()
        {
            Initialize("ItemGroupLine", 1, 1, 2);
        }
        /// <summary>
        /// The mode is set before SetValue, so the item reference uses ItemInventoryRef or ItemRef
        /// as the caller asked while the XML is parsed.
        /// </summary>
        public ItemGroupLine(string xml, bool inventoryAssembly) : this()
        {
            SetInventoryMode(inventoryAssembly);
            SetValue(xml);
        }
        /// <summary>
        /// MemberwiseClone makes a shallow copy, so the clone shares itemRef and the other field
        /// objects with this line.
        /// </summary>
        public object Clone()
        {
            object result = MemberwiseClone();
            return result;
        }

        /// <summary>
        /// Both fields are created with a null owner and stored in a two-slot Fields array, with
        /// ObjectRefField holding the Quantity. The closing SetInventoryMode(false) leaves the line
        /// in group form with the ItemRef tag.
        /// </summary>
        internal protected override void OnInitialized()
        {
            itemRef = (new ListReferenceField(null, "", "Item", "ItemRef", 1, 0, 2));
            ObjectRefField = (new NumericTextField(null, "", "Quantity", "Quantity", 1, 1, 2));
            FieldCount = 0;
            Fields = (new DataField[2]);
            Fields[FieldCount++] = itemRef;
            Fields[FieldCount++] = ObjectRefField;
            SetInventoryMode(false);
        }

        public string OwnerHasKey()
        {
            string result = ObjectRefField.ToXmlValue();
            return result;
        }
        public string OwnerLacksValue()
        {
            string result = this.itemRef.GetOrdinal();
            return result;
        }
        public string GetOrdinal()
        {
            string result = this.itemRef.OwnerLacksValue();
            return result;
        }
        public void SetTypeName(string value)
        {
            ObjectRefField.SetTextValue(value);
        }
        public void SetModTag(string value)
        {
            this.itemRef.SetFullName(value);
        }
        public void SetEntityTypeName(string value)
        {
            this.itemRef.SetXmlTag(value);
        }
        /// <summary>
        /// true gives type ItemInventoryAssemblyLine with tag ItemInventoryRef. false gives
        /// ItemGroupLine with ItemRef.
        /// </summary>
        public void SetInventoryMode(bool inventoryAssembly)
        {
            if (inventoryAssembly)
            {
                base.SetTypeName("ItemInventoryAssemblyLine");
                GetFieldValue("ItemInventoryAssemblyLine");
                this.itemRef.Tag = "ItemInventoryRef";
            }
            else
            {
                base.SetTypeName("ItemGroupLine");
                GetFieldValue("ItemGroupLine");
                this.itemRef.Tag = "ItemRef";
            }
        }

        public override string OpenTag()
        {
            string result = "<" + GetTag() + ">";
            return result;
        }
        public override string CloseTag()
        {
            string result = "</" + GetTag() + ">";
            return result;
        }
        public override string OpenTagForValue()
        {
            string result = OpenTag();
            return result;
        }
        public override string CloseTagForValue()
        {
            string result = CloseTag();
            return result;
        }
    }
}
