namespace QbXml.Transactions
{
    /// <summary>
    /// Base of ECustomer: the members the operations call on a customer, reaching the customer
    /// record through the component's configuration (field names of the Customer object, with
    /// "Name"/"Id" suffixes for references), its job (credit card) accessors and its actions.
    /// </summary>
    public abstract class CustomerComponentBase : CustomerContext, IRequestOwner
    {
        ConnectionBase IRequestOwner.RequestObject { get; set; }

        private nsoftware.InQB.ECustomer Component
        {
            get { return (nsoftware.InQB.ECustomer)this; }
        }

        private string Get(string field)
        {
            return Component.ProcessXml(field);
        }

        private void Set(string field, string value)
        {
            Component.ProcessXml(field + "=" + (value ?? ""));
        }

        // Configuration and connection.
        public string Config(string setting) { return Component.ProcessXml(setting); }
        public string config(string setting) { return Component.ProcessXml(setting); }
        public void SetConfig(string setting) { Component.ProcessXml(setting); }
        public void SetQBXMLVersion(string version) { Component.SetQbxmlVersion(version); }
        public void SetQBConnectionString(string connection) { Component.SetSessionConnectionString(connection); }
        public void OpenQBConnection() { Component.EstablishSession(); }
        public void CloseQBConnection() { Component.CloseSession(); }
        /// <summary>The connection string (online connections carry tickets in it).</summary>
        public string GetRuntimeLicense() { return Component.GetConnectionString(); }

        // Actions: add, modify, delete, read by id or by name.
        public void migrateOut() { Component.AddObject(); }
        public void ht() { Component.ModifyObject(); }
        public void Delete() { Component.QueryDataExt(); }
        public void SetCustomerId(string id) { Set("Id", id); }
        public void mR(string id) { Component.SendGet(id); }
        public void Refresh(string id) { Component.SendGet(id); }
        /// <summary>Loads a search's result record (its CustomerRet XML).</summary>
        public void SetRsp(string xml) { Component.ProcessXmlResponse(xml); }
        public void SetID(string id) { Component.SendGet(id); }
        public void SetCustomerFilterId(string id) { Component.SendGet(id); }
        public void mf(string name) { Component.SendByName(name); }
        public void GetByName(string name) { Component.SendByName(name); }
        public void setListBy(string name) { Component.SendByName(name); }
        public void SetFullName(string name) { Component.SendByName(name); }
        public void SetCustomerFilterName(string name) { Component.SendByName(name); }
        public void AddCustomField(string name, string value) { Component.SetCustomField(name, value); }
        public string GetRequestAggregate() { return Component.GetMessageSetId(); }
        public string getFullRequest() { return RequestPreview.BuildAdd(this); }
        public string GetResponseAggregate() { return Component.GetConnectionMode(); }

        // Record fields.
        public string GetId() { return Get("Id"); }
        public void SetName(string value) { Set("CustomerName", value); }
        public void setName(string value) { Set("CustomerName", value); }
        public string GetFullName() { return Get("FullName"); }
        public bool GetIsActive() { string v = Get("IsActive"); return v.Equals("1") || v.ToLower().Equals("true"); }
        public string GetParent() { return Get("ParentName"); }
        public string GetParentName() { return Get("ParentName"); }
        public void SetParentName(string value) { Set("ParentName", value); }
        public string GetParentId() { return Get("ParentId"); }
        public void SetParentId(string value) { Set("ParentId", value); }
        public string GetCompany() { return Get("CompanyName"); }
        public void SetCompany(string value) { Set("CompanyName", value); }
        public string GetContact() { return Get("SeparateContact"); }
        public void SetContact(string value) { Set("SeparateContact", value); }
        public string GetAlternateContact() { return Get("AltContactName"); }
        public void SetAlternateContact(string value) { Set("AltContactName", value); }
        public string GetPhone() { return Get("Phone"); }
        public string GetAlternatePhone() { return Get("AltPhone"); }
        public void SetAlternatePhone(string value) { Set("AltPhone", value); }
        public string GetBalance() { return Get("Balance"); }
        public string GetCustomerType() { return Get("CustomerTypeName"); }
        public void SetCustomerType(string value) { Set("CustomerTypeName", value); }
        public string GetCustomerTypeId() { return Get("CustomerTypeId"); }
        public void SetCustomerTypeId(string value) { Set("CustomerTypeId", value); }
        public string GetSalesRep() { return Get("SalesRepName"); }
        public void SetSalesRep(string value) { Set("SalesRepName", value); }
        public string GetSalesRepId() { return Get("SalesRepId"); }
        public void SetSalesRepId(string value) { Set("SalesRepId", value); }
        public string GetTaxCodeName() { return Get("TaxCodeName"); }
        public void SetTaxCodeName(string value) { Set("TaxCodeName", value); }
        public string GetTaxCodeId() { return Get("TaxCodeId"); }
        public void SetTaxCodeId(string value) { Set("TaxCodeId", value); }
        public string GetTaxItemName() { return Get("TaxItemName"); }
        public void SetTaxItemName(string value) { Set("TaxItemName", value); }
        public string GetTaxItemId() { return Get("TaxItemId"); }
        public void SetTaxItemId(string value) { Set("TaxItemId", value); }
        public string GetTermsId() { return Get("TermsId"); }
        public void SetTermsId(string value) { Set("TermsId", value); }

        // Addresses (address aggregates as XML).
        public string GetBillAddress() { return Get("BillingAddress"); }
        public string getBillAddress() { return Get("BillingAddress"); }
        public string getBillAddr() { return Get("BillingAddress"); }
        public string GetAddressBilling() { return Get("BillingAddress"); }
        public string GetBillingAddress() { return Get("BillingAddress"); }
        public string Pz() { return Get("BillingAddress"); }
        public void setBillAddrAggregate(string xml) { Set("BillingAddress", xml); }
        public void ux(string xml) { Set("BillingAddress", xml); }
        public string GetShipAddress() { return Get("ShippingAddress"); }
        public string getShipAddress() { return Get("ShippingAddress"); }
        public string getShipAddr() { return Get("ShippingAddress"); }
        public string GetAddressShipping() { return Get("ShippingAddress"); }
        public string GetShippingAddress() { return Get("ShippingAddress"); }
        public string hK() { return Get("ShippingAddress"); }
        public void setShipAddrAggregate(string xml) { Set("ShippingAddress", xml); }
        public void hx(string xml) { Set("ShippingAddress", xml); }

        // Credit card, held by the component's job accessors.
        public string GetCreditCardNumber() { return Component.GetJobLabel(); }
        public void SetCreditCardNumber(string value) { Component.SetJobLabel(value); }
        public int GetCreditCardExpMonth() { return Component.GetJobFirstNumber(); }
        public void SetCreditCardExpMonth(int value) { Component.SetJobFirstNumber(value); }
        public int GetCreditCardExpYear() { return Component.GetJobSecondNumber(); }
        public void SetCreditCardExpYear(int value) { Component.SetJobSecondNumber(value); }
        public string GetCreditCardNameOnCard() { return Component.GetJobDetail(); }
        public void SetCreditCardNameOnCard(string value) { Component.SetJobDetail(value); }
        public string GetCreditCardAddress() { return Component.GetJobNote(); }
        public void SetCreditCardAddress(string value) { Component.SetJobNote(value); }
        public string GetPostalCode() { return Component.GetJobExtra(); }
        public void SetPostalCode(string value) { Component.SetJobExtra(value); }
    }
}
