namespace QbXml.Transactions
{
    /// <summary>
    /// Base of EVendor: the members the operations call on a vendor, reaching it through the
    /// component's configuration (VendorEntry field names, with "Name"/"Id" suffixes for
    /// references) and actions.
    /// </summary>
    public abstract class VendorBase : VendorHost, IRequestOwner
    {
        ConnectionBase IRequestOwner.RequestObject { get; set; }

        private nsoftware.InQB.EVendor Component
        {
            get { return (nsoftware.InQB.EVendor)this; }
        }

        private string Get(string field)
        {
            return Component.Transform(field);
        }

        private void Set(string field, string value)
        {
            Component.Transform(field + "=" + (value ?? ""));
        }

        private static bool IsTrue(string value)
        {
            return value.Equals("1") || value.ToLower().Equals("true");
        }

        public string Config(string setting) { return Component.Transform(setting); }
        public string config(string setting) { return Component.Transform(setting); }
        public void SetConfig(string setting) { Component.Transform(setting); }
        public void SetRqXml(string setting) { Component.Transform(setting); }
        public void SetQBXMLVersion(string version) { Component.SetQbxmlVersion(version); }
        public void SetQBConnectionString(string connection) { Component.SetConnectionString(connection); }
        /// <summary>Opens the QuickBooks session.</summary>
        public void OpenQBConnection() { Component.Void(); }
        /// <summary>Closes the QuickBooks session.</summary>
        public void CloseQBConnection() { Component.Delete(); }

        /// <summary>Adds the vendor.</summary>
        public void DoRequest() { Component.Reset(); }
        /// <summary>Saves the changes of a read vendor.</summary>
        public void doRequest() { Component.Upsert(); }
        /// <summary>Deletes the vendor that was read.</summary>
        public void uq() { Component.Update(); }
        /// <summary>Reads the vendor by id.</summary>
        public void mg(string id) { Component.SetHOOKRedirectData(id); }
        public void SetID(string id) { Component.SetHOOKRedirectData(id); }
        public void setRefId(string id) { Component.SetHOOKRedirectData(id); }
        /// <summary>Reads the vendor again, for its latest edit sequence.</summary>
        public void setEditSequence(string id) { Component.SetHOOKRedirectData(id); }
        /// <summary>Reads the vendor by name.</summary>
        public void mx(string name) { Component.SendByName(name); }
        public void SetFullName(string name) { Component.SendByName(name); }
        /// <summary>Loads a vendor from its returned XML (a search result).</summary>
        public void SetXmlResponse(string xml) { Component.SetConnectionMode(xml); }
        public void setCustomField(string name, string value) { Component.UpdateWithOptions(name, value); }
        public string GetRqXml() { return RequestPreview.BuildAdd(this); }
        public string getRequest() { return Component.GetMessageSetId(); }
        public string getResponse() { return Component.GetConnectionMode(); }

        public string getId() { return Get("Id"); }
        public string getName() { return Get("VendorName"); }
        public void setName(string value) { Set("VendorName", value); }
        public bool isActive() { return IsTrue(Get("IsActive")); }
        public void setActive(bool value) { Set("IsActive", value ? "true" : "false"); }
        public string getCompanyName() { return Get("CompanyName"); }
        public void setCompanyName(string value) { Set("CompanyName", value); }
        public string getContact() { return Get("SeparateContact"); }
        public void setContact(string value) { Set("SeparateContact", value); }
        public string getAlternateContact() { return Get("AltContactName"); }
        public void setAlternateContact(string value) { Set("AltContactName", value); }
        public string getPhone() { return Get("Phone"); }
        public void setPhone(string value) { Set("Phone", value); }
        public string getAlternatePhone() { return Get("AltPhone"); }
        public void setAlternatePhone(string value) { Set("AltPhone", value); }
        public string getFax() { return Get("Fax"); }
        public void setFax(string value) { Set("Fax", value); }
        public string getEMail() { return Get("Email"); }
        public void setEmail(string value) { Set("Email", value); }
        public string getNameOnCheck() { return Get("NameOnCheck"); }
        public void setNameOnCheck(string value) { Set("NameOnCheck", value); }
        public string getAccountNumber() { return Get("AccountNumber"); }
        public void setAccountNumber(string value) { Set("AccountNumber", value); }
        public string getVendorType() { return Get("VendorTypeName"); }
        public void setVendorType(string value) { Set("VendorTypeName", value); }
        public string getVendorTypeId() { return Get("VendorTypeId"); }
        public void setVendorTypeId(string value) { Set("VendorTypeId", value); }
        public string getTerms() { return Get("TermsName"); }
        public void setTerms(string value) { Set("TermsName", value); }
        public string getTermsId() { return Get("TermsId"); }
        public void setTermsId(string value) { Set("TermsId", value); }
        public string getCreditLimit() { return Get("CreditLimit"); }
        public void setCreditLimit(string value) { Set("CreditLimit", value); }
        public string getTaxIdentity() { return Get("TaxIdentity"); }
        public void setTaxIdentity(string value) { Set("TaxIdentity", value); }
        public bool getEligibleFor1099() { return IsTrue(Get("EligibleFor1099")); }
        public void setEligibleFor1099(bool value) { Set("EligibleFor1099", value ? "true" : "false"); }
        public string getBalance() { return Get("Balance"); }
        public string getNotes() { return Get("Notes"); }
        public void setNotes(string value) { Set("Notes", value); }

        /// <summary>The vendor address (aggregate XML).</summary>
        public string getAddress() { return Get("Address"); }
        public string GetAddress() { return Get("Address"); }
        public string getBillAddress() { return Get("Address"); }
        public string Pg() { return Get("Address"); }
        public void setAddress(string xml) { Set("Address", xml); }
    }
}
