namespace QbXml.Transactions
{
    /// <summary>
    /// Base of ETimeTracking: the members the operations call on a time tracking entry,
    /// reaching it through the component's configuration (TimeTrackingEntry field names, with
    /// "Name"/"Id" suffixes for references) and actions.
    /// </summary>
    public abstract class TimeTrackingBase : TimeTrackingHost, IRequestOwner
    {
        ConnectionBase IRequestOwner.RequestObject { get; set; }

        private nsoftware.InQB.ETimeTracking Component
        {
            get { return (nsoftware.InQB.ETimeTracking)this; }
        }

        private string Get(string field)
        {
            return Component.Transform(field);
        }

        private void Set(string field, string value)
        {
            Component.Transform(field + "=" + (value ?? ""));
        }

        public string Config(string setting) { return Component.Transform(setting); }
        public string config(string setting) { return Component.Transform(setting); }
        public void SetQBXMLVersion(string version) { Component.SetQbxmlVersion(version); }
        public void SetQBConnectionString(string connection) { Component.SetConnectionString(connection); }
        /// <summary>Opens the QuickBooks session.</summary>
        public void OpenQBConnection() { Component.Void(); }
        /// <summary>Closes the QuickBooks session.</summary>
        public void CloseQBConnection() { Component.Delete(); }

        /// <summary>Adds the entry.</summary>
        public void doAdd() { Component.Reset(); }
        /// <summary>Saves the changes of a read entry.</summary>
        public void doRequest() { Component.Upsert(); }
        /// <summary>Deletes the entry whose id was set.</summary>
        public void uA() { Component.Update(); }
        /// <summary>Reads the entry to be changed.</summary>
        public void setRefId(string id) { Component.SetHOOKRedirectData(id); }
        /// <summary>Reads the entry.</summary>
        public void mA(string id) { Component.SetHOOKRedirectData(id); }
        /// <summary>Reads the entry again, for its latest edit sequence.</summary>
        public void setEditSequence(string id) { Component.SetHOOKRedirectData(id); }
        /// <summary>Loads an entry from its returned XML (a search result).</summary>
        public void SetBatchData(string xml) { Component.SetConnectionMode(xml); }
        public void setCustomField(string name, string value) { Component.UpdateWithOptions(name, value); }
        public string getRequest() { return RequestPreview.BuildAdd(this); }
        public string getResponse() { return Component.GetConnectionMode(); }

        public string getId() { return Get("Id"); }
        public string getDate() { return Get("TransactionDate"); }
        public void setDate(string value) { Set("TransactionDate", value); }
        public string getDuration() { return Component.GetDuration(); }
        public void setDuration(string value) { Component.SetDuration(value); }
        public string getNotes() { return Get("Notes"); }
        public void setNotes(string value) { Set("Notes", value); }
        public int getBillableStatus() { return Component.GetBillableStatus(); }
        public void setBillableStatus(int value) { Component.SetBillableStatus(value); }
        public string getCustomerId() { return Get("CustomerId"); }
        public void setCustomerId(string value) { Set("CustomerId", value); }
        public string getCustomerName() { return Get("CustomerName"); }
        public void setCustomerName(string value) { Set("CustomerName", value); }
        public string getEmployeeId() { return Get("EmployeeId"); }
        public void setEmployeeId(string value) { Set("EmployeeId", value); }
        public string getEmployeeName() { return Get("EmployeeName"); }
        public void setEmployeeName(string value) { Set("EmployeeName", value); }
        public string getServiceItemId() { return Get("ServiceItemId"); }
        public void setServiceItemId(string value) { Set("ServiceItemId", value); }
        public string getServiceItemName() { return Get("ServiceItemName"); }
        public void setServiceItemName(string value) { Set("ServiceItemName", value); }
        public string getPayrollWageItemId() { return Get("PayrollWageItemId"); }
        public void setPayrollWageItemId(string value) { Set("PayrollWageItemId", value); }
        public string getPayrollWageItemName() { return Get("PayrollWageItemName"); }
        public void setPayrollWageItemName(string value) { Set("PayrollWageItemName", value); }
    }
}
