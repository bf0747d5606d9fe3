namespace QbXml.Transactions
{
    /// <summary>
    /// Invoice request (InvoiceAdd/Mod/Query, TxnDel): the receivable header plus the finance
    /// charge flag, the paid state, invoice lines and linked transactions.
    /// </summary>
    internal sealed class InvoiceTransaction : ReceivableTransactionBase
    {
        internal BoolField IsFinanceCharge;
        internal DollarAmount AppliedAmount;
        internal DollarAmount BalanceRemaining;
        internal BooleanField IsPaid;
        internal InvoiceLineList InvoiceLines;
        internal DollarAmount SuggestedDiscountAmount;
        internal DateField SuggestedDiscountDate;
        internal DollarAmount BalanceInHomeCurrency;
        internal TextField LinkToTxnId;

        public InvoiceTransaction(object component, object owner) : base(owner)
        {
            if (component is InvoiceComponentBase)
                Listener = (InvoiceComponentBase)component;
            ClearState();
        }

        internal override string ObjectName()
        {
            return "Invoice";
        }

        internal override int GetPrimaryLinkIndex()
        {
            return -1;
        }

        internal override int GetSecondaryLinkIndex()
        {
            // The slot of InvoiceLines in Fields.
            return 38;
        }

        /// <summary>
        /// Fields in InvoiceAdd element order; the read-only ones follow the lines.
        /// </summary>
        protected internal override void ClearState()
        {
            base.ClearState();
            IsFinanceCharge = new BoolField(this, 0, "IsFinanceCharge", "IsFinanceCharge", 1, 1, 2);
            AppliedAmount = new DollarAmount(this, "", "AppliedAmount", "AppliedAmount", 2, 2, 0);
            BalanceRemaining = new DollarAmount(this, "", "BalanceRemaining", "BalanceRemaining", 2, 2, 0);
            IsPaid = new BooleanField(this, false, "IsPaid", "IsPaid", 2, 2, 0);
            ItemRef = new ListReferenceField(this, "", "Template", "TemplateRef", 1, 1, 2);
            ChildQuery = new TextListField(this, "LinkedTxn", "", "LinkedTxn", "", 2, 2, 0);
            InvoiceLines = new InvoiceLineList(this, "InvoiceLine", "InvoiceLineGroup", "InvoiceLineRet", "InvoiceLineGroupRet", 1, 1, 2);
            SuggestedDiscountAmount = new DollarAmount(this, "", "SuggestedDiscountAmount", "SuggestedDiscountAmount", 2, 2, 0);
            SuggestedDiscountDate = new DateField(this, "", "SuggestedDiscountDate", "SuggestedDiscountDate", 2, 2, 0);
            BalanceInHomeCurrency = new DollarAmount(this, "", "BalanceInHomeCurrency", "BalanceRemainingInHomeCurrency", 2, 2, 0);
            LinkToTxnId = new TextField(this, "", "LinkToTxnID", "LinkToTxnID", 1, 2, 2);
            IsFinanceCharge.SetRequiredVersion("2.0");
            ItemRef.SetRequiredVersion("3.0");
            Fields = new DataField[]
            {
                TxnId, TimeCreated, TimeModified, EditSequence, TxnNumber,
                Customer, ItemClass, ArAccount, ItemRef, TxnDate, RefNumber, BillAddress, ShipAddress,
                IsPending, IsFinanceCharge, PoNumber, Terms, DueDate, SalesRep, Fob, ShipDate, ShipMethod,
                Subtotal2, TaxItem, SalesTaxPercentage, SalesTaxTotal, AppliedAmount, BalanceRemaining,
                Memo, IsPaid, CustomerMessage, IsToBePrinted, IsToBeEmailed, IsTaxIncluded,
                CustomerSalesTax, Other, ExchangeRate, LinkToTxnId, InvoiceLines, ChildQuery,
                Subtotal, Balance, CurrencyCode, Currency, BillAddressBlock, ShipAddressBlock,
                SuggestedDiscountAmount, SuggestedDiscountDate, BalanceInHomeCurrency
            };
            FieldCount = Fields.Length;
        }

        protected internal override void ThrowUpdateNotSupported()
        {
            if (!IsVersionSupported("2.0"))
                throw new QbStatusException(752, "QBXMLVersion must be 2.0 or higher to modify Invoices.");
        }

        public override ConnectionList GetLineItems()
        {
            return InvoiceLines.GetOwner();
        }

        /// <summary>The linked transactions.</summary>
        public new ConnectionList GetShipMethodListId()
        {
            return ChildQuery.GetOwner();
        }

        /// <summary>Finance charge flag: 0 unset, 1 true, 2 false.</summary>
        public void SetFinanceCharge(int value)
        {
            if (value == 0)
                IsFinanceCharge.SetValue("");
            else
                IsFinanceCharge.SetValue(value);
        }

        public new int GetXPathText()
        {
            return IsFinanceCharge.OwnerLacksValue();
        }

        /// <summary>The template's name.</summary>
        public new string GetXText()
        {
            return ItemRef.GetOrdinal();
        }

        // EInvoice reads and writes these under these names, not under ReceivableTransactionBase's.
        public new string IsIncludeLinkedTxns()
        {
            return AppliedAmount.OwnerLacksValue();
        }

        public new string QueryDataExt()
        {
            return BalanceRemaining.OwnerLacksValue();
        }

        public new string GetXElement()
        {
            return ItemRef.OwnerLacksValue();
        }

        public new void SetMessageSetId(string value)
        {
            ItemRef.SetXmlTag(value);
        }

        public new void BuildGetXml(string value)
        {
            ItemRef.SetFullName(value);
        }

        public new string ResetMessageSetId()
        {
            return LinkToTxnId.OwnerLacksValue();
        }

        public new void NotifyStatusText(string value)
        {
            LinkToTxnId.SetValueAndMark(value);
        }

        /// <summary>Whether the invoice is paid (read-only).</summary>
        public new bool GetXChildCount()
        {
            return IsPaid.OwnerLacksValue();
        }
    }

    /// <summary>
    /// The invoice's lines: a reply's lines are read as InvoiceLine, the type EInvoice adds and reads.
    /// </summary>
    internal sealed class InvoiceLineList : ItemLineItemList
    {
        internal InvoiceLineList(object passedParent, string addParentName, string addLocalName, string outParentName, string outLocalName, int ieReq, int ieOut, int modeRequestDetail) :
            base(passedParent, addParentName, addLocalName, outParentName, outLocalName, ieReq, ieOut, modeRequestDetail)
        {
        }

        public override void AddLine(string passedLine)
        {
            if (Lines == null)
                Lines = new ConnectionList();
            Lines.Add(new InvoiceLine(passedLine));
        }
    }

    /// <summary>
    /// Estimate request (EstimateAdd/Mod/Query, TxnDel): the transaction header plus the active
    /// flag, PO number, terms, estimate lines and linked transactions.
    /// </summary>
    internal sealed class EstimateTransaction : TransactionBase
    {
        internal BooleanField ActiveFlag;
        internal TextField PoNumber;
        internal ListReferenceField Terms;
        internal DollarAmount TotalAmount;
        internal EntryList EstimateLines;

        public EstimateTransaction(object component, object owner) : base(owner)
        {
            if (component is EstimateRecord)
                Listener = (EstimateRecord)component;
            ClearState();
        }

        internal override string ObjectName()
        {
            return "Estimate";
        }

        internal override int GetPrimaryLinkIndex()
        {
            return -1;
        }

        internal override int GetSecondaryLinkIndex()
        {
            // The slot of EstimateLines in Fields.
            return 30;
        }

        protected internal override void ClearState()
        {
            base.ClearState();
            Customer = new ListReferenceField(this, "", "Customer", "CustomerRef", 0, 1, 2);
            ActiveFlag = new BooleanField(this, true, "IsActive", "IsActive", 1, 1, 2);
            PoNumber = new TextField(this, "", "PONumber", "PONumber", 1, 1, 2, 25);
            Terms = new ListReferenceField(this, "", "Terms", "TermsRef", 1, 1, 2);
            TotalAmount = new DollarAmount(this, "", "TotalAmount", "TotalAmount", 2, 2, 0);
            ItemRef = new ListReferenceField(this, "", "Template", "TemplateRef", 1, 1, 2);
            ChildQuery = new TextListField(this, "LinkedTxn", "", "LinkedTxn", "", 2, 2, 0);
            EstimateLines = new EntryList(this, "EstimateLine", "EstimateLineGroup", "EstimateLineRet", "EstimateLineGroupRet", 1, 1, 2);
            ItemRef.SetRequiredVersion("3.0");
            Fields = new DataField[]
            {
                TxnId, TimeCreated, TimeModified, EditSequence, TxnNumber,
                Customer, ItemClass, ItemRef, TxnDate, RefNumber, BillAddress, ShipAddress,
                ActiveFlag, PoNumber, Terms, DueDate, SalesRep, Fob, Subtotal2, TaxItem,
                SalesTaxPercentage, SalesTaxTotal, TotalAmount, Memo, CustomerMessage, IsToBeEmailed,
                IsTaxIncluded, CustomerSalesTax, Other, ExchangeRate, EstimateLines, ChildQuery,
                Subtotal, Balance, CurrencyCode, Currency, BillAddressBlock, ShipAddressBlock
            };
            FieldCount = Fields.Length;
        }

        protected internal override void ThrowUpdateNotSupported()
        {
            if (!IsVersionSupported("3.0"))
                throw new QbStatusException(752, "QBXMLVersion must be 3.0 or higher to modify Estimates.");
        }

        public override ConnectionList GetLineItems()
        {
            return EstimateLines.GetOwner();
        }

        public ConnectionList GetLinkedTxnList()
        {
            return ChildQuery.GetOwner();
        }

        public string GetTotalAmount()
        {
            return TotalAmount.OwnerLacksValue();
        }

        public void SetBillingAddress(string value)
        {
            BillAddress.ApplyAddressText(value);
        }

        // EEstimate hands the ...Id setters the reference's name and the ...Name setters its id.
        public void SetCustomerMessageId(string value)
        {
            CustomerMessage.SetFullName(value);
        }

        public void SetCustomerMessageName(string value)
        {
            CustomerMessage.SetXmlTag(value);
        }

        public string GetCustomerMessageId()
        {
            return CustomerMessage.OwnerLacksValue();
        }

        public string GetCustomerMessageName()
        {
            return CustomerMessage.GetOrdinal();
        }

        public void SetIsActive(bool value)
        {
            ActiveFlag.AssignValue(value);
        }

        public bool IsActive()
        {
            return ActiveFlag.OwnerLacksValue();
        }

        public void SetPoNumber(string value)
        {
            PoNumber.SetValueAndMark(value);
        }

        public string GetPoNumber()
        {
            return PoNumber.OwnerLacksValue();
        }

        public void SetSalesRepId(string value)
        {
            SalesRep.SetFullName(value);
        }

        public void SetSalesRepName(string value)
        {
            SalesRep.SetXmlTag(value);
        }

        public string GetSalesRepId()
        {
            return SalesRep.OwnerLacksValue();
        }

        public string GetSalesRepName()
        {
            return SalesRep.GetOrdinal();
        }

        public void SetTaxItemId(string value)
        {
            TaxItem.SetFullName(value);
        }

        public void SetTaxItemName(string value)
        {
            TaxItem.SetXmlTag(value);
        }

        public void SetTermsId(string value)
        {
            Terms.SetFullName(value);
        }

        public void SetTermsName(string value)
        {
            Terms.SetXmlTag(value);
        }

        public string GetTermsId()
        {
            return Terms.OwnerLacksValue();
        }

        public string GetTermsName()
        {
            return Terms.GetOrdinal();
        }

        // EEstimate reads and writes these header fields under these names, not under TransactionBase's.
        public new void SendRequest(string value)
        {
            ((TextField)DueDate).SetValueAndMark(value);
        }

        public new string GetXText()
        {
            return DueDate.OwnerLacksValue();
        }

        public new string ResetMessageSetId()
        {
            return BillAddress.GetPresence();
        }

        public new string GetCompanyFileName()
        {
            return Subtotal2.OwnerLacksValue();
        }

        public new string EstablishSession()
        {
            return SalesTaxTotal.OwnerLacksValue();
        }

        public new string CloseSession()
        {
            return Memo.OwnerLacksValue();
        }

        public new string GetDllVersion()
        {
            return TaxItem.GetOrdinal();
        }

        public new string GetSupportedVersions()
        {
            return TaxItem.OwnerLacksValue();
        }
    }
}
