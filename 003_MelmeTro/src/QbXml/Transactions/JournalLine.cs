/*
 * Represents one debit or credit line of a journal entry. The XML constructor parses the line and
 * then sets LineType by whether the text contains a JournalCreditLine start tag. GetTypeName
 * builds the element name from LineType, so OpenTag and CloseTag follow the line's kind, while the
 * value tags are JournalLineMod for both. The accessors each read or write one part of Account,
 * Amount, Memo, Entity, Class, BillableStatus or TaxItem.
 */
using System;

namespace QbXml.Transactions
{
    ///a journal debit or credit line
    sealed class JournalLine : AddModField, ICloneable
    {
        ///XML:Memo
        internal TextField Memo = null;
        ///XML:BillableStatus
        internal EnumField BillableStatus = null;
        ///XML:JournalLineType
        internal EnumField LineType = null;
        internal ListReferenceField Account = null;
        internal ListReferenceField Entity = null;
        internal ListReferenceField Class = null;
        internal DollarAmount Amount = null;
        internal ListReferenceField TaxItem = null;

        public JournalLine() : base()
        {
            Initialize("Earnings", 1, 1, 2);
        }
        public JournalLine(string xml) : this()
        {
            SetValue(xml);
            // SetLineType runs after SetValue, so this substring test has the last word on the
            // kind. Any text containing <JournalCreditLine gives 1; anything else, such as a debit
            // line, gives 0.
            if (xml.IndexOf("<JournalCreditLine") >= 0) SetLineType(1);
            else SetLineType(0);
        }
        /// <summary>
        /// MemberwiseClone makes a shallow copy, so the clone shares all nine field objects with
        /// this line.
        /// </summary>
        public object Clone()
        {
            object result = MemberwiseClone();
            return result;
        }
        /// <summary>
        /// All nine fields are created with a null owner. LineType's choices map Debit to 0 and
        /// Credit to 1, and BillableStatus uses 1 to 3. TaxItem needs version 6.0 and
        /// BillableStatus 3.0. Fields lists them in the order shown, with ListIdField first.
        /// </summary>
        internal protected override void OnInitialized()
        {
            ListIdField = (new TextField(null, "", "LineId", "TxnLineID", 2, 0, 0));
            LineType= (new EnumField(null, 0, "JournalLineType", "JournalLineType", 2, 1, 1, 2));
            Account = (new ListReferenceField(null, "", "Account", "AccountRef", 0, 1, 2));
            Amount = (new DollarAmount(null, "", "Amount", "Amount", 0, 1, 2));
            Memo=(new TextField(null, "", "Memo", "Memo", 1, 1, 2));
            Entity=(new ListReferenceField(null, "", "Entity", "EntityRef", 1, 1, 2));
            Class= (new ListReferenceField(null, "", "Class", "ClassRef", 1, 1, 2));
            BillableStatus = (new EnumField(null, 0, "BillableStatus", "BillableStatus", 1, 1, 2, 3));
            TaxItem = (new ListReferenceField(null, "", "TaxItem", "ItemSalesTaxRef", 1, 1, 2));
            TaxItem.SetRequiredVersion("6.0");
            BillableStatus.SetRequiredVersion("3.0");
            BillableStatus.SetChoice("Billable", 1);
            BillableStatus.SetChoice("NotBillable", 2);
            BillableStatus.SetChoice("HasBeenBilled", 3);
            LineType.SetChoice("Debit", 0);
            LineType.SetChoice("Credit", 1);
            FieldCount = 0;
            Fields = (new DataField[9]);
            Fields[FieldCount++] = ListIdField;
            Fields[FieldCount++] = LineType;
            Fields[FieldCount++] = Account;
            Fields[FieldCount++] = Amount;
            Fields[FieldCount++] = Memo;
            Fields[FieldCount++] = Entity;
            Fields[FieldCount++] = Class;
            Fields[FieldCount++] = TaxItem;
            Fields[FieldCount++] = BillableStatus;
        }
        public override string OpenTag()
        {
            string result = "<"+GetTypeName()+">";
            return result;
        }
        public override string CloseTag()
        {
            string result = "</"+GetTypeName()+">";
            
            return result;
        }
        /// <summary>
        /// Debit and credit lines alike are wrapped in JournalLineMod when written as a value.
        /// </summary>
        public override string OpenTagForValue()
        {
            string result = "<JournalLineMod>";            
            return result;
        }
        public override string CloseTagForValue()
        {
            string result="</JournalLineMod>";
            return result;
        }
        /// <summary>
        /// Places LineType's XML value between Journal and Line. OpenTag and CloseTag both depend
        /// on it, so changing LineType renames the element.
        /// </summary>
        public override string GetTypeName()
        {
            string result = "Journal"+LineType.ToXmlValue()+"Line";
            return result;
        }
        /// <summary>
        /// The read accessors map as follows: OwnerHasKey and OwnerLacksValue read Account through
        /// GetOrdinal and OwnerLacksValue, GetOrdinal reads Amount and MarkModified reads Memo.
        /// IsModified and MarkForced read Entity, and IsForced and GetPresence read Class.
        /// </summary>
        public string OwnerHasKey()
        {
            string result= Account.GetOrdinal();
            return result;
        }
        public string OwnerLacksValue()
        {
            string result = Account.OwnerLacksValue();
            return result;
        }
        public string GetOrdinal()
        {
            string result=Amount.OwnerLacksValue();
            return result;
        }
        public string MarkModified()
        {
            string result = this.Memo.OwnerLacksValue();
            return result;
        }
        public string IsModified()
        {
            string result =  Entity.GetOrdinal();
            return result;
        }
        public string MarkForced()
        {
            string result = Entity.OwnerLacksValue();
            return result;
        }
        public string IsForced()
        {
            string result = Class.GetOrdinal();
            return result;
        }
        public string GetPresence()
        {
            string result = Class.OwnerLacksValue();
            return result;
        }
        /// <summary>
        /// Returns BillableStatus's OwnerLacksValue as an int, in the same numbering as the choices
        /// set in OnInitialized.
        /// </summary>
        public int GetFieldName()
        {
            int result = this.BillableStatus.OwnerLacksValue();
            return result;
        }
        public string GetTaxItemValue()
        {
            string result = this.TaxItem.OwnerLacksValue();
            return result;
        }
        public string GetTaxItemName()
        {
            string result = this.TaxItem.GetOrdinal();
            return result;
        }
        public int GetLineTypeValue()
        {
            int result = LineType.OwnerLacksValue();
            return result;
        }
        /// <summary>
        /// The write accessors map as follows: SetTypeName and SetModTag write Account's FullName
        /// and XmlTag, and SetEntityTypeName sets Amount's text. SetValueText sets Memo,
        /// SetOtherText and SetEntityValue write Entity, and SetRequiredVersion and SetExtraTag
        /// write Class.
        /// </summary>
        public void SetTypeName(string value)
        {
            Account.SetFullName(value);
        }
        public void SetModTag(string value)
        {
            Account.SetXmlTag(value);
        }
        public void SetEntityTypeName(string value)
        {
            Amount.SetText(value);
        }
        public void SetValueText(string value)
        {
            Memo.SetValue2(value);
        }
        public void SetOtherText(string value)
        {
            Entity.SetFullName(value);
        }
        public void SetEntityValue(string value)
        {
            Entity.SetXmlTag(value);
        }
        public void SetRequiredVersion(string value)
        {
            Class.SetFullName(value);
        }
        public void SetExtraTag(string value)
        {
            Class.SetXmlTag(value);
        }
        public void SetBillableStatus(int value)
        {
            BillableStatus.SetValue(value);
        }
        public void SetTaxItemValue(string value)
        {
            TaxItem.SetXmlTag(value);
        }
        public void SetTaxItemName(string value)
        {
            TaxItem.SetFullName(value);
        }
        /// <summary>
        /// Uses AssignValue rather than SetValue. This is the call the XML constructor uses to fix
        /// the line's kind after parsing.
        /// </summary>
        public void SetLineType(int value)
        {
            LineType.AssignValue(value);
        }
    }
}
