/*
 * Models a purchase order as a fixed table of 36 typed fields held in Fields, each carrying a
 * display name, an XML tag and three mode numbers. ClearState builds every field, attaches version
 * requirements, then places each one in its slot. The constructor runs ClearState once, and any
 * later call discards all values by replacing every field object. The public getters and setters
 * each pass straight through to one field object. Line items and linked transactions are exposed
 * as lists, and updates are refused when version 2.1 is not supported.
 */
namespace QbXml.Transactions
{
    internal sealed class PurchaseOrder : TransactionLineBase
    {
        internal TextField Id;
        internal IntField TransactionNumber;
        internal TextField TimeCreated;
        internal TextField TimeModified;
        internal TextField EditSequence;
        internal ListReferenceField Vendor;
        internal ListReferenceField ShipTo;
        internal TextField RefNumber;
        internal DateField TransactionDate;
        internal DateField ExpectedDate;
        internal DateField DueDate;
        internal AddressBlock ShippingAddress;
        internal AddressBlock VendorAddress;
        internal ListReferenceField ShipMethod;
        internal DollarAmount TotalAmount;
        internal TextField Memo;
        internal TextField VendorMessage;
        internal BooleanField IsToBePrinted;
        internal ListReferenceField Terms;
        internal TextField Fob;
        internal ListReferenceField Class;
        /// <summary>
        /// Stored at slot 30, the index that GetSecondaryLinkIndex reports.
        /// </summary>
        internal LineItemField PurchaseOrderLines;
        /// <summary>
        /// Unlike the BooleanField flags, this one holds an int, and its getter and setter take and
        /// return int.
        /// </summary>
        internal BoolField IsManuallyClosed;
        internal BooleanField IsFullyReceived;
        internal BooleanField IsToBeEmailed;
        internal BooleanField IsTaxIncluded;
        internal TextField Other1;
        internal TextField Other2;
        internal ListReferenceField SalesTaxCode;
        internal ListReferenceField Currency;

        /// <summary>
        /// Returns the same constant for every instance, independent of any field state.
        /// </summary>
        internal override string ObjectName()
        {
            return "PurchaseOrder";
        }

        /// <summary>
        /// -1 lies outside the 0–35 range of Fields, unlike the secondary index below.
        /// </summary>
        internal override int GetPrimaryLinkIndex()
        {
            return -1;
        }

        /// <summary>
        /// 30 is the slot ClearState gives PurchaseOrderLines; changing the slot or this number
        /// alone would make the two disagree.
        /// </summary>
        internal override int GetSecondaryLinkIndex()
        {
            return 30;
        }

        protected internal override void ClearState()
        {
            // Array length and FieldCount must both equal 36 and cover every slot assigned below;
            // slots 0 through 35 are each filled exactly once, so adding a field means growing
            // both.
            Fields = new DataField[36];
            FieldCount = 36;
            // Each field is constructed before the version calls and slot assignments below, which
            // would otherwise act on null references.
            this.Id = new TextField((object)this, "", "Id", "TxnID", 2, 0, 2);
            TransactionNumber = new IntField((object)this, 0, "TransactionNumber", "TxnNumber", 2, 2, 0);
            Vendor = new ListReferenceField(this, "", "Vendor", "VendorRef", 1, 1, 2);
            ShipTo = new ListReferenceField(this, "", "ShipTo", "ShipToEntityRef", 1, 1, 2);
            this.RefNumber = new TextField((object)this, "", "RefNumber", "RefNumber", 1, 1, 2, 20);
            TransactionDate = new DateField((object)this, "", "TransactionDate", "TxnDate", 1, 1, 2);
            ExpectedDate = new DateField((object)this, "", "ExpectedDate", "ExpectedDate", 1, 1, 2);
            DueDate = new DateField((object)this, "", "DueDate", "DueDate", 1, 1, 2);
            // Built as a LineItemField, so lines added through it become PurchaseOrderLine
            // objects; its mode values are 0, 0, 2, where most editable fields here use 1, 1, 2.
            PurchaseOrderLines = new LineItemField(this, "PurchaseOrderLine", "PurchaseOrderLineGroup", "PurchaseOrderLineRet", "PurchaseOrderLineGroupRet", 0, 0, 2);
            ShippingAddress = new AddressBlock((object)this, "", "ShippingAddress", "ShipAddress", 1, 1, 2);
            VendorAddress = new AddressBlock((object)this, "", "VendorAddress", "VendorAddress", 1, 1, 2);
            ShipMethod = new ListReferenceField(this, "", "ShipMethod", "ShipMethodRef", 1, 1, 2);
            TotalAmount = new DollarAmount((object)this, "", "TotalAmount", "TotalAmount", 2, 2, 0);
            this.Memo = new TextField((object)this, "", "Memo", "Memo", 1, 1, 2, 4095);
            VendorMessage = new TextField((object)this, "", "VendorMessage", "VendorMsg", 1, 1, 2, 99);
            // IsToBePrinted starts true; every other BooleanField flag in this method starts
            // false.
            IsToBePrinted = new BooleanField(this, true, "IsToBePrinted", "IsToBePrinted", 1, 1, 2);
            Terms = new ListReferenceField(this, "", "Terms", "TermsRef", 1, 1, 2);
            this.TimeCreated = new TextField((object)this, "", "TimeCreated", "TimeCreated", 2, 2, 0);
            this.TimeModified = new TextField((object)this, "", "TimeModified", "TimeModified", 2, 2, 0);
            this.EditSequence = new TextField((object)this, "", "EditSequence", "EditSequence", 2, 0, 2, 16);
            Fob = new TextField((object)this, "", "FOB", "FOB", 1, 1, 2, 13);
            Class = new ListReferenceField(this, "", "Class", "ClassRef", 1, 1, 2);
            // Inherited members receive purchase-order tags here: ChildQuery holds LinkedTxn
            // entries, Subtotal and Balance carry Tax1Total and Tax2Total, and ItemRef carries
            // TemplateRef.
            ChildQuery = new TextListField(this, "LinkedTxnList", "", "LinkedTxn", "", 2, 2, 0);
            Subtotal = new DollarAmount((object)this, "", "Tax1Total", "Tax1Total", 1, 1, 2);
            Balance = new DollarAmount((object)this, "", "Tax2Total", "Tax2Total", 1, 1, 2);
            // CurrencyCode and the ExchangeRate field further down both use the ExchangeRate name
            // and tag; they differ in field type and in the version strings attached to them
            // below.
            CurrencyCode = new TextField((object)this, "", "ExchangeRate", "ExchangeRate", 1, 1, 2);
            ItemRef = new ListReferenceField(this, "", "Template", "TemplateRef", 1, 1, 2);
            // Starts at the int value 0, with modes 2, 1, 2.
            IsManuallyClosed = new BoolField((object)this, 0, "IsManuallyClosed", "IsManuallyClosed", 2, 1, 2);
            IsFullyReceived = new BooleanField(this, false, "IsFullyReceived", "IsFullyReceived", 2, 2, 0);
            IsToBeEmailed = new BooleanField(this, false, "IsToBeEmailed", "IsToBeEmailed", 1, 1, 2);
            IsTaxIncluded = new BooleanField(this, false, "IsTaxIncluded", "IsTaxIncluded", 1, 1, 2);
            SalesTaxCode = new ListReferenceField(this, "", "SalesTaxCode", "SalesTaxCodeRef", 1, 1, 2);
            ExchangeRate = new NumericTextField((object)this, "", "ExchangeRate", "ExchangeRate", 1, 1, 2);
            this.Other1 = new TextField((object)this, "", "Other1", "Other1", 1, 1, 2);
            this.Other2 = new TextField((object)this, "", "Other2", "Other2", 1, 1, 2);
            // Currency has modes 2, 2, 0, and below it gets a required version of 8.0 and is
            // marked offline-only.
            Currency = new ListReferenceField(this, "", "Currency", "CurrencyRef", 2, 2, 0);
            // Version requirements are attached to the fresh objects, so every ClearState call
            // reapplies them; the version strings are passed through as given.
            Subtotal.SetRequiredVersion("CA2.0");
            Balance.SetRequiredVersion("CA2.0");
            CurrencyCode.SetRequiredVersion("CA2.0");
            ItemRef.SetRequiredVersion("3.0");
            ExchangeRate.SetRequiredVersion("8.0");
            this.Other1.SetRequiredVersion("6.0");
            this.Other2.SetRequiredVersion("6.0");
            IsToBeEmailed.SetRequiredVersion("6.0");
            IsTaxIncluded.SetRequiredVersion("6.0");
            SalesTaxCode.SetRequiredVersion("6.0");
            // Subtotal, Balance and CurrencyCode receive both a required version above and a
            // region version here.
            Subtotal.SetRegionVersion("CA3.0");
            Balance.SetRegionVersion("CA3.0");
            CurrencyCode.SetRegionVersion("CA3.0");
            Currency.SetRequiredVersion("8.0");
            Currency.MarkOfflineOnly();
            // The index, not the order of these lines, decides where each field sits.
            Fields[0] = this.Id;
            Fields[4] = TransactionNumber;
            Fields[5] = Vendor;
            Fields[7] = ShipTo;
            Fields[10] = this.RefNumber;
            Fields[9] = TransactionDate;
            Fields[15] = ExpectedDate;
            Fields[14] = DueDate;
            Fields[30] = PurchaseOrderLines;
            Fields[12] = ShippingAddress;
            Fields[11] = VendorAddress;
            Fields[16] = ShipMethod;
            Fields[19] = TotalAmount;
            Fields[20] = Currency;
            Fields[21] = this.Memo;
            Fields[22] = VendorMessage;
            Fields[23] = IsToBePrinted;
            Fields[13] = Terms;
            Fields[1] = this.TimeCreated;
            Fields[2] = this.TimeModified;
            Fields[3] = this.EditSequence;
            Fields[17] = Fob;
            Fields[6] = Class;
            Fields[31] = ChildQuery;
            Fields[32] = Subtotal;
            Fields[33] = Balance;
            Fields[34] = CurrencyCode;
            Fields[8] = ItemRef;
            Fields[18] = IsManuallyClosed;
            Fields[24] = IsToBeEmailed;
            Fields[25] = IsTaxIncluded;
            Fields[26] = SalesTaxCode;
            Fields[27] = ExchangeRate;
            Fields[28] = this.Other1;
            Fields[29] = this.Other2;
            Fields[35] = IsFullyReceived;
        }

        /// <summary>
        /// The owner is kept as Listener only when it is a PurchaseOrderBase2; any other owner,
        /// including null, leaves Listener as the base type set it. ClearState must run here
        /// because every field reference is null until it does.
        /// </summary>
        public PurchaseOrder(object owner, object connection) : base(connection)
        {
            if (owner is PurchaseOrderBase2)
                Listener = (PurchaseOrderBase2)owner;
            this.ClearState();
        }

        /// <summary>
        /// Returns the Id field's OwnerLacksValue result.
        /// </summary>
        public string IsIncludeLinkedTxns()
        {
            return this.Id.OwnerLacksValue();
        }

        /// <summary>
        /// For list references, GetOrdinal and OwnerLacksValue read the two values that the ListId
        /// and FullName setters write, as the Terms getters and setters below pair them.
        /// </summary>
        public string QueryDataExt()
        {
            return Vendor.GetOrdinal();
        }

        public string GetXPathText()
        {
            return Vendor.OwnerLacksValue();
        }

        public string GetXChildCount()
        {
            return ShipTo.GetOrdinal();
        }

        public string GetXElement()
        {
            return ShipTo.OwnerLacksValue();
        }

        public string GetXText()
        {
            return this.RefNumber.OwnerLacksValue();
        }

        public string ResetMessageSetId()
        {
            return TransactionDate.OwnerLacksValue();
        }

        public string GetExpectedDate()
        {
            return ExpectedDate.OwnerLacksValue();
        }

        public string GetCompanyFileName()
        {
            return DueDate.OwnerLacksValue();
        }

        /// <summary>
        /// Address blocks are read through GetPresence rather than OwnerLacksValue.
        /// </summary>
        public string GetDllVersion()
        {
            return ShippingAddress.GetPresence();
        }

        public string GetSupportedVersions()
        {
            return VendorAddress.GetPresence();
        }

        public string EstablishSession()
        {
            return ShipMethod.GetOrdinal();
        }

        public string CloseSession()
        {
            return ShipMethod.OwnerLacksValue();
        }

        public string GetTotalAmount()
        {
            return TotalAmount.OwnerLacksValue();
        }

        public string GetMemo()
        {
            return this.Memo.OwnerLacksValue();
        }

        public string GetVendorMessage()
        {
            return VendorMessage.OwnerLacksValue();
        }

        /// <summary>
        /// The result is bool because IsToBePrinted is a BooleanField.
        /// </summary>
        public bool GetIsToBePrinted()
        {
            return IsToBePrinted.OwnerLacksValue();
        }

        public string GetTermsListId()
        {
            return Terms.GetOrdinal();
        }

        public string GetTermsFullName()
        {
            return Terms.OwnerLacksValue();
        }

        /// <summary>
        /// Returns the int held by the BoolField; 0 is the value ClearState sets.
        /// </summary>
        public int GetManuallyClosedFlag()
        {
            return IsManuallyClosed.OwnerLacksValue();
        }

        /// <summary>
        /// Overrides the base accessor so line items come from the PurchaseOrderLines list at slot
        /// 30.
        /// </summary>
        public override ConnectionList GetLineItems()
        {
            return PurchaseOrderLines.GetOwner();
        }

        /// <summary>
        /// Linked transactions come from ChildQuery, the LinkedTxn list at slot 31.
        /// </summary>
        public ConnectionList GetLinkedTxns()
        {
            return ChildQuery.GetOwner();
        }

        public bool GetIsFullyReceived()
        {
            return IsFullyReceived.OwnerLacksValue();
        }

        public string GetOther1()
        {
            return this.Other1.OwnerLacksValue();
        }

        public string GetOther2()
        {
            return this.Other2.OwnerLacksValue();
        }

        /// <summary>
        /// List-reference setters send the ListId value to SetFullName and the FullName value to
        /// SetXmlTag.
        /// </summary>
        public void SetVendorListId(string value)
        {
            Vendor.SetFullName(value);
        }

        public void SetVendorFullName(string value)
        {
            Vendor.SetXmlTag(value);
        }

        public void SetShipToListId(string value)
        {
            ShipTo.SetFullName(value);
        }

        public void SetShipToFullName(string value)
        {
            ShipTo.SetXmlTag(value);
        }

        /// <summary>
        /// Plain text and date fields are written through SetValue2.
        /// </summary>
        public void SetRefNumber(string value)
        {
            this.RefNumber.SetValue2(value);
        }

        public void SetTransactionDate(string value)
        {
            TransactionDate.SetValue2(value);
        }

        public void SetExpectedDate(string value)
        {
            ExpectedDate.SetValue2(value);
        }

        public void SetDueDate(string value)
        {
            DueDate.SetValue2(value);
        }

        /// <summary>
        /// The whole address is supplied as one string to SetAddressTextValue.
        /// </summary>
        public void SetShippingAddress(string value)
        {
            ShippingAddress.SetAddressTextValue(value);
        }

        public void SetVendorAddress(string value)
        {
            VendorAddress.SetAddressTextValue(value);
        }

        public void SetShipMethodListId(string value)
        {
            ShipMethod.SetFullName(value);
        }

        public void SetShipMethodFullName(string value)
        {
            ShipMethod.SetXmlTag(value);
        }

        public void SetMemo(string value)
        {
            this.Memo.SetValue2(value);
        }

        public void SetVendorMessage(string value)
        {
            VendorMessage.SetValue2(value);
        }

        public void SetIsToBePrinted(bool value)
        {
            IsToBePrinted.SetValue(value);
        }

        public void SetTermsListId(string value)
        {
            Terms.SetFullName(value);
        }

        public void SetTermsFullName(string value)
        {
            Terms.SetXmlTag(value);
        }

        /// <summary>
        /// Takes an int to match the BoolField's int value.
        /// </summary>
        public void SetIsManuallyClosed(int value)
        {
            IsManuallyClosed.SetValue(value);
        }

        /// <summary>
        /// Other1 and Other2 are set through SetValueAndMark, while the other text fields use
        /// SetValue2.
        /// </summary>
        public void SetOther1(string value)
        {
            this.Other1.SetValueAndMark(value);
        }

        public void SetOther2(string value)
        {
            this.Other2.SetValueAndMark(value);
        }

        /// <summary>
        /// Returns without effect when IsVersionSupported("2.1") is true; otherwise throws code 752
        /// with a fixed message. For example, a connection that supports only 2.0 throws here,
        /// while one that supports 3.0 passes.
        /// </summary>
        protected internal override void ThrowUpdateNotSupported()
        {
            if (!((QbConnection)this).IsVersionSupported("2.1"))
            {
                throw new QbStatusException(752, "QBXMLVersion must be 2.1 or higher to modify Purchase Orders.");
            }
        }
    }
}
