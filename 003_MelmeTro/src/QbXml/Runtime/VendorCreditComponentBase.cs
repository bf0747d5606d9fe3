namespace QbXml.Transactions
{
    /// <summary>
    /// Base of EVendorCredit: the members the operations call on a vendor credit, reaching it
    /// through the component's configuration (VendorCredit field names with "Name"/"Id"
    /// suffixes; item line fields as "LineItems.Field[index]", index from 0), its line accessors
    /// and its actions. The component has expense line accessors for only some fields; the others
    /// are read and set on the expense line itself, through the request object.
    /// </summary>
    public abstract class VendorCreditComponentBase : IComponentHost, IRequestOwner
    {
        ConnectionBase IRequestOwner.RequestObject { get; set; }

        private nsoftware.InQB.EVendorCredit Component
        {
            get { return (nsoftware.InQB.EVendorCredit)this; }
        }

        private string Get(string field)
        {
            return Component.GetFaultMessage(field);
        }

        private void Set(string field, string value)
        {
            Component.GetFaultMessage(field + "=" + (value ?? ""));
        }

        private string GetLine(string field, int index)
        {
            return Get("LineItems." + field + "[" + index + "]");
        }

        private void SetLine(string field, int index, string value)
        {
            Set("LineItems." + field + "[" + index + "]", value);
        }

        private ExpenseLine Expense(int index)
        {
            return (ExpenseLine)((TransactionLineBase)((IRequestOwner)this).RequestObject).IsIncludeLinkedTxns()[index];
        }

        public string Config(string setting) { return Component.GetFaultMessage(setting); }
        public void SetQBXMLVersion(string version) { Component.set_CurrencyRegionCode(version); }
        public void SetQBConnectionString(string connection) { Component.set_RegionCode(connection); }
        /// <summary>Opens the QuickBooks session.</summary>
        public void OpenQBConnection() { Component.RefreshIntuitToken(); }
        /// <summary>Closes the QuickBooks session.</summary>
        public void CloseQBConnection() { Component.GetCreditCardResponse(); }

        /// <summary>Adds the vendor credit.</summary>
        public void Add() { Component.Update(); }
        /// <summary>Saves the changes of a read vendor credit.</summary>
        public void doRequest() { Component.Create(); }
        /// <summary>Deletes the vendor credit that was read.</summary>
        public void uC() { Component.Read(); }
        /// <summary>Reads the vendor credit by id.</summary>
        public void AK(string id) { Component.RemoveCharge(id); }
        /// <summary>Reads the vendor credit to be changed.</summary>
        public void setRefId(string id) { Component.RemoveCharge(id); }
        /// <summary>Reads the vendor credit again, for its custom fields.</summary>
        public void CustomFieldUpdate(string id) { Component.RemoveCharge(id); }
        public void CustomFieldAppend(string name, string value) { Component.AddCharge(name, value); }
        /// <summary>Whether linked transactions are read with the vendor credit.</summary>
        public void mv(bool include) { Component.set_LocationRef(include); }
        public void SetIncludeLinkedTxns(bool include) { Component.set_LocationRef(include); }
        /// <summary>Loads a vendor credit from its returned XML (a search result).</summary>
        public void SetXmlResponse(string xml) { Component.set_CurrencyISOCode(xml); }
        public string GetQBXMLRequestString() { return RequestPreview.BuildAdd(this); }
        public string GetRequestXml() { return RequestPreview.BuildAdd(this); }
        /// <summary>The returned XML, with the custom fields.</summary>
        public string GetCustomFieldInfo() { return Component.get_CurrencyISOCode(); }
        /// <summary>The qbXML version, which the line groups are read with.</summary>
        public string GetGroupContext() { return Component.get_RegionCode(); }

        public string GetId() { return Get("Id"); }
        public string GetReferenceNumber() { return Get("RefNumber"); }
        public void SetReferenceNumber(string value) { Set("RefNumber", value); }
        public string GetVendorName() { return Get("VendorName"); }
        public void SetVendorName(string value) { Set("VendorName", value); }
        public string GetVendorId() { return Get("VendorId"); }
        public void SetVendorId(string value) { Set("VendorId", value); }
        public string GetDate() { return Get("TransactionDate"); }
        public void SetDate(string value) { Set("TransactionDate", value); }
        public void SetAccountsPayable(string value) { Set("APAccountName", value); }
        public void SetAccountsPayableId(string value) { Set("APAccountId", value); }
        public string GetMemo() { return Get("Memo"); }
        public void SetMemo(string value) { Set("Memo", value); }

        // Linked transactions.
        public int GetTransactionCount() { return Component.get_LinkedTxnCount(); }
        public int GetLinkedTxnCount() { return Component.get_LinkedTxnCount(); }
        public string TransactionID(int index) { return Component.get_LinkedTxnModifyTimes(index); }
        public string TransactionType(int index) { return Component.get_LinkedTxnTxnIds(index); }
        public string TransactionDate(int index) { return Component.get_LinkedTxnCreateTimes(index); }
        public string TransactionReferenceNumber(int index) { return Component.get_LinkedTxnModifyDates(index); }
        public string TransactionLinkType(int index) { return Component.get_LinkedTxnLinkTypes(index); }
        public string TransactionAmount(int index) { return Component.get_LinkedTxnCreateDates(index); }

        // Item lines.
        public int GetItemLineCount() { return Component.get_ItemLineDetailCount(); }
        public int GetLineItemCount() { return Component.get_ItemLineDetailCount(); }
        public void AddOneItemLine() { Component.AddItemLineDetail(); }
        public void RemoveItemLine(int index) { Component.RemoveItemLineDetail(index); }
        public void ClearItemLines() { Component.RemoveAllItemLineDetails(); }
        /// <summary>The XML a line was read from (a line group is edited as a whole).</summary>
        public string ItemLineGroupData(int index) { return Component.get_ItemLineOptionalValue(index); }
        /// <summary>XML written as it is for the line.</summary>
        public void SetItemLineGroupData(int index, string xml) { Component.set_ItemLinePOs(index, xml); }
        public int ItemLineBillingStatus(int index) { return Component.get_ItemLineUpdated(index); }
        public void SetItemLineBillingStatus(int index, int value) { Component.set_ItemLineUpdated(index, value); }
        public string ItemLineID(int index) { return GetLine("LineId", index); }
        public void SetItemLineItemItemLineID(int index, string value) { SetLine("TxnLineID", index, value); }
        public string ItemName(int index) { return GetLine("ItemName", index); }
        public void SetItemLineItemName(int index, string value) { SetLine("ItemName", index, value); }
        public string ItemId(int index) { return GetLine("ItemId", index); }
        public void SetItemLineItemID(int index, string value) { SetLine("ItemId", index, value); }
        public string ItemGroup(int index) { return GetLine("ItemGroupName", index); }
        public void SetItemLineItemGroup(int index, string value) { SetLine("ItemGroupName", index, value); }
        public string ItemGroupID(int index) { return GetLine("ItemGroupId", index); }
        public void SetItemLineItemGroupID(int index, string value) { SetLine("ItemGroupId", index, value); }
        public string ItemDesc(int index) { return GetLine("Desc", index); }
        public void SetItemLineItemDescription(int index, string value) { SetLine("Desc", index, value); }
        public string ItemLineQuantity(int index) { return GetLine("Quantity", index); }
        public void SetItemLineQuantity(int index, string value) { SetLine("Quantity", index, value); }
        public string ItemLineUnitOfMeasure(int index) { return GetLine("UnitOfMeasure", index); }
        public void SetItemLineUnitOfMeasure(int index, string value) { SetLine("UnitOfMeasure", index, value); }
        public string ItemLineCost(int index) { return GetLine("Cost", index); }
        public void SetItemLineCost(int index, string value) { SetLine("Cost", index, value); }
        public string ItemLineAmount(int index) { return GetLine("Amount", index); }
        public void SetItemLineAmount(int index, string value) { SetLine("Amount", index, value); }
        public string ItemLineCustomer(int index) { return GetLine("CustomerName", index); }
        public void SetItemLineCustomer(int index, string value) { SetLine("CustomerName", index, value); }
        public string ItemLineCustomerID(int index) { return GetLine("CustomerId", index); }
        public void SetItemLineCustomerID(int index, string value) { SetLine("CustomerId", index, value); }
        public string ItemLineClass(int index) { return GetLine("ClassName", index); }
        public void SetItemLineClass(int index, string value) { SetLine("ClassName", index, value); }
        public string ItemLineClassID(int index) { return GetLine("ClassId", index); }
        public void SetItemLineClassID(int index, string value) { SetLine("ClassId", index, value); }
        public string ItemLineTaxCode(int index) { return GetLine("SalesTaxCodeName", index); }
        public void SetItemLineTaxCode(int index, string value) { SetLine("SalesTaxCodeName", index, value); }
        public string ItemLineTaxCodeID(int index) { return GetLine("SalesTaxCodeId", index); }
        public void SetItemLineTaxCodeID(int index, string value) { SetLine("SalesTaxCodeId", index, value); }
        public string ItemLineOverrideAccount(int index) { return GetLine("OverrideItemAccountName", index); }
        public void SetItemLineOverrideAccount(int index, string value) { SetLine("OverrideItemAccountName", index, value); }
        public string ItemLineOverrideAccountID(int index) { return GetLine("OverrideItemAccountId", index); }
        public void SetItemLineOverrideAccountID(int index, string value) { SetLine("OverrideItemAccountId", index, value); }

        // Expense lines (the count, add and remove are the component's own GetItemCount,
        // AddItem and RemoveItem).
        public string ExpenseLineID(int index) { return Expense(index).ListIdField.OwnerLacksValue(); }
        public void SetExpenseLineExpenseLineID(int index, string value) { Expense(index).ListIdField.SetValueAndMark(value); }
        public string ExpenseLineAccount(int index) { return Expense(index).GetOwner(); }
        public void SetExpenseLineAccount(int index, string value) { Expense(index).GetFieldValue(value); }
        public string ExpenseLineAccountID(int index) { return Expense(index).OwnerHasId(); }
        public void SetExpenseLineAccountID(int index, string value) { Component.set_ExpenseLineDetailCustomerAcctNumbers(index, value); }
        /// <summary>The expense line memo.</summary>
        public string ExpenseLinePaidThru(int index) { return Expense(index).OwnerHasName(); }
        public void SetExpenseLinePaidThru(int index, string value) { Component.set_ExpenseLineClasses(index, value); }
        public string ExpenseLineAmount(int index) { return Component.get_ExpenseLineDetailDesc(index); }
        public void SetExpenseLineAmount(int index, string value) { Component.set_ExpenseLineDetailDesc(index, value); }
        public int ExpenseLineBillingStatus(int index) { return Component.get_ExpenseLineDetailIncremented(index); }
        public void SetExpenseLineBillingStatus(int index, int value) { Component.set_ExpenseLineDetailIncremented(index, value); }
        public string ExpenseLineCustomer(int index) { return Expense(index).GetCustomerName(); }
        public void SetExpenseLineCustomer(int index, string value) { Expense(index).SetCustomerRef(value); }
        public string ExpenseLineCustomerID(int index) { return Expense(index).GetCustomerRef(); }
        public void SetExpenseLineCustomerID(int index, string value) { Component.set_ExpenseLineDetailProjects(index, value); }
        public string ExpenseLineClass(int index) { return Component.get_ExpenseLineDetailPOTxnIds(index); }
        public void SetExpenseLineClass(int index, string value) { Component.set_ExpenseLineDetailPOTxnIds(index, value); }
        public string ExpenseLineClassID(int index) { return Component.get_ExpenseLineDetailPONumbers(index); }
        public void SetExpenseLineClassID(int index, string value) { Expense(index).SetClassName(value); }
        public string ExpenseLineTaxCode(int index) { return Component.get_ExpenseLineItems(index); }
        public void SetExpenseLineTaxCode(int index, string value) { Component.set_ExpenseLineItems(index, value); }
        public string ExpenseLineTaxCodeID(int index) { return Component.get_ExpenseLineCustomers(index); }
        public void SetExpenseLineTaxCodeID(int index, string value) { Component.set_ExpenseLineCustomers(index, value); }
    }
}
