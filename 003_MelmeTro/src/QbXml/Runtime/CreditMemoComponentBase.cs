namespace QbXml.Transactions
{
    /// <summary>
    /// Base of ECreditMemo: the members the operations call on a credit memo, reaching it
    /// through the component's configuration (CreditMemo field names) and actions.
    /// </summary>
    public abstract class CreditMemoComponentBase : SourceTransaction, IRequestOwner
    {
        ConnectionBase IRequestOwner.RequestObject { get; set; }

        private nsoftware.InQB.ECreditMemo Component
        {
            get { return (nsoftware.InQB.ECreditMemo)this; }
        }

        private void Set(string field, string value)
        {
            Component.ProcessXml(field + "=" + (value ?? ""));
        }

        public string Config(string setting) { return Component.ProcessXml(setting); }
        public string config(string setting) { return Component.ProcessXml(setting); }
        public void SetConfig(string setting) { Component.ProcessXml(setting); }
        public void SetQBXMLVersion(string version) { Component.SetQbxmlVersion(version); }
        public void SetQBConnectionString(string connection) { Component.SetSessionConnectionString(connection); }
        public void OpenQBConnection() { Component.EstablishSession(); }
        public void CloseQBConnection() { Component.CloseSession(); }

        /// <summary>Adds the credit memo.</summary>
        public void cancel() { Component.AddObject(); }
        /// <summary>Saves the changes of a read credit memo.</summary>
        public void hh() { Component.ModifyObject(); }
        public void Delete() { Component.QueryDataExt(); }
        public void SetTxnId(string id) { Set("TransactionId", id); }
        public void mx(string id) { Component.SendGet(id); }
        /// <summary>Loads a credit memo from its returned XML (a search result).</summary>
        public void SetXMLData(string xml) { Component.ProcessXmlResponse(xml); }
        /// <summary>Whether linked transactions are read with the credit memo.</summary>
        public void hK(bool include) { Component.SetIncludeLinkedTxns(include); }
        public int GetCreditLineCount() { return Component.GetLineItemCount(); }
        public string getLogRequestData() { return RequestPreview.BuildAdd(this); }
        public void setCustomerName(string name) { Set("CustomerName", name); }
        public void setBillAddr(string xml) { Set("BillingAddress", xml); }
        public void setShipAddr(string xml) { Set("ShippingAddress", xml); }
    }
}
