/*
 * Models one time-tracking transaction for requests. ClearState creates the sixteen field objects
 * and places them in fixed Fields slots. The public setters pass text to those objects and the
 * getters read it back. SetBillableStatus keeps BillableStatus, IsBillable and IsBilled
 * consistent, and ThrowSpecialFieldUsage decides the customer and service-item slots from
 * IsBillable. Modifying a transaction requires version 6.0.
 */
namespace QbXml.Transactions
{
    using System.Data.RSSBus.QuickBooks;

    internal sealed class TimeTrackingEntry : TransactionQuery
    {
        internal TextField TxnId;
        internal TextField TimeCreated;
        internal TextField TimeModified;
        internal TextField EditSequence;
        internal DateField TransactionDate;
        internal ListReferenceField Employee;
        internal ListReferenceField Customer;
        internal ListReferenceField ServiceItem;
        internal DurationField Duration;
        internal ListReferenceField Class;
        internal ListReferenceField PayrollWageItem;
        internal TextField Notes;
        internal BoolField IsBillable;
        internal BoolField IsBilled;
        internal CurrencyAmount Rate;
        internal EnumField BillableStatus;

        /// <summary>
        /// Closing text for a lookup by id: it closes the TxnID element and the request element
        /// built from ObjectName, giving "&lt;/TxnID&gt;&lt;/TimeTrackingQueryRq&gt;".
        /// </summary>
        internal override string ReturnFilter()
        {
            string str = "</TxnID></" + this.ObjectName() + "QueryRq>";
            return str;
        }

        internal override string ObjectName()
        {
            string str = "TimeTracking";
            return str;
        }

        /// <summary>
        /// -1 means no slot in Fields holds line or link data for this entry, unlike entries that
        /// return real slot numbers.
        /// </summary>
        internal override int GetPrimaryLinkIndex()
        {
            int num = -1;
            return num;
        }

        internal override int GetSecondaryLinkIndex()
        {
            int num = -1;
            return num;
        }

        /// <summary>
        /// Rebuilds every field at its default, so calling it again discards all values set
        /// earlier. FieldCount must equal the array length, and each of the sixteen slots is filled
        /// below.
        /// </summary>
        protected internal override void ClearState()
        {
            this.Fields = new DataField[0x10];
            this.FieldCount = 0x10;
            this.TxnId = new TextField(this, "", "Id", "TxnID", 2, 0, 0);
            this.TimeCreated = new TextField(this, "", "TimeCreated", "TimeCreated", 2, 2, 0);
            this.TimeModified = new TextField(this, "", "TimeModified", "TimeModified", 2, 2, 0);
            // EditSequence is capped at 16 characters and Notes, below, at 4095.
            this.EditSequence = new TextField(this, "", "EditSequence", "EditSequence", 2, 0, 0, 0x10);
            this.TransactionDate = new DateField(this, "", "TransactionDate", "TxnDate", 0, 1, 2);
            this.Employee = new ListReferenceField(this, "", "Employee", "EntityRef", 0, 0, 2);
            // Customer and ServiceItem are the only fields here built with 3 in this argument
            // position. They go into slots 6 and 7, the two cases ThrowSpecialFieldUsage handles.
            this.Customer = new ListReferenceField(this, "", "Customer", "CustomerRef", 3, 1, 2);
            this.ServiceItem = new ListReferenceField(this, "", "ServiceItem", "ItemServiceRef", 3, 1, 2);
            this.Rate = new CurrencyAmount(this, "", "Rate", "Rate", 1, 2, 2);
            this.Duration = new DurationField(this, 0, "Duration", "Duration", 0, 0, 2);
            this.Class = new ListReferenceField(this, "", "Class", "ClassRef", 1, 1, 2);
            this.PayrollWageItem = new ListReferenceField(this, "", "PayrollWageItem", "PayrollItemWageRef", 1, 1, 2);
            this.Notes = new TextField(this, "", "Notes", "Notes", 1, 1, 2, 0xfff);
            this.IsBillable = new BoolField(this, 0, "IsBillable", "IsBillable", 1, 1, 2);
            this.IsBilled = new BoolField(this, 0, "IsBilled", "IsBilled", 2, 1, 0);
            // BillableStatus accepts the three numeric choices registered below, each mapped to
            // its request name, and only from version 6.0.
            this.BillableStatus = new EnumField(this, 0, "BillableStatus", "BillableStatus", 1, 1, 2, 3);
            this.BillableStatus.SetChoice("Billable", 1);
            this.BillableStatus.SetChoice("NotBillable", 2);
            this.BillableStatus.SetChoice("HasBeenBilled", 3);
            this.BillableStatus.SetRequiredVersion("6.0");
            this.IsBillable.SetRegionVersion("5.0");
            this.IsBilled.SetRegionVersion("5.0");
            // Slot numbers matter: ThrowSpecialFieldUsage matches fields by them. Moving Customer
            // or ServiceItem out of slots 6 and 7 changes which fields it handles.
            this.Fields[0] = this.TxnId;
            this.Fields[1] = this.TimeCreated;
            this.Fields[2] = this.TimeModified;
            this.Fields[3] = this.EditSequence;
            this.Fields[4] = this.TransactionDate;
            this.Fields[5] = this.Employee;
            this.Fields[6] = this.Customer;
            this.Fields[7] = this.ServiceItem;
            this.Fields[8] = this.Rate;
            this.Fields[9] = this.Duration;
            this.Fields[10] = this.Class;
            this.Fields[11] = this.PayrollWageItem;
            this.Fields[12] = this.Notes;
            this.Fields[13] = this.BillableStatus;
            this.Fields[14] = this.IsBillable;
            this.Fields[15] = this.IsBilled;
        }

        /// <summary>
        /// ClearState runs before the listener is assigned, so the fields exist even when the
        /// listener is not a TimeTrackingHost.
        /// </summary>
        public TimeTrackingEntry(object listener, object connection) : base(connection)
        {
            this.ClearState();
            // A listener of any other type is ignored, and this constructor leaves Listener
            // unassigned.
            if (listener is TimeTrackingHost)
            {
                this.Listener = (TimeTrackingHost) listener;
            }
        }

        /// <summary>
        /// TransactionDate validates the text and may reorder it; a bad date throws 0x67.
        /// </summary>
        public void SetTransactionDate(string value)
        {
            this.TransactionDate.SetValue2(value);
        }

        public void SetEmployeeById(string value)
        {
            this.Employee.SetXmlTag(value);
        }

        public void SetEmployeeByName(string value)
        {
            this.Employee.SetFullName(value);
        }

        public void SetCustomerByName(string value)
        {
            this.Customer.SetFullName(value);
        }

        public void SetCustomerById(string value)
        {
            this.Customer.SetXmlTag(value);
        }

        public void SetServiceItemById(string value)
        {
            this.ServiceItem.SetFullName(value);
        }

        public void SetServiceItemByName(string value)
        {
            this.ServiceItem.SetXmlTag(value);
        }

        public void SetPayrollWageItemById(string value)
        {
            this.PayrollWageItem.SetXmlTag(value);
        }

        public void SetPayrollWageItemByName(string value)
        {
            this.PayrollWageItem.SetFullName(value);
        }

        public void SetDuration(string value)
        {
            this.Duration.SetXmlTag(value);
        }

        /// <summary>
        /// When the length check applies, notes over 4095 characters are stored truncated and then
        /// rejected with 0x65.
        /// </summary>
        public void SetNotes(string value)
        {
            this.Notes.SetValue2(value);
        }

        public string QueryDataExt()
        {
            // These getters return a field's current text through OwnerLacksValue, or the other
            // part of a reference field through GetOrdinal.
            string str = this.TxnId.OwnerLacksValue();
            return str;
        }

        public string GetXPathText()
        {
            string str = this.TransactionDate.OwnerLacksValue();
            return str;
        }

        public string GetXChildCount()
        {
            string str = this.Employee.OwnerLacksValue();
            return str;
        }

        public string GetXElement()
        {
            string str = this.Employee.GetOrdinal();
            return str;
        }

        public string GetXText()
        {
            string str = this.Customer.GetOrdinal();
            return str;
        }

        public string ResetMessageSetId()
        {
            string str = this.ServiceItem.GetOrdinal();
            return str;
        }

        public string GetServiceItemId()
        {
            string str = this.ServiceItem.OwnerLacksValue();
            return str;
        }

        public string GetCompanyFileName()
        {
            string str = this.PayrollWageItem.OwnerLacksValue();
            return str;
        }

        public string GetDllVersion()
        {
            string str = this.PayrollWageItem.GetOrdinal();
            return str;
        }

        public string GetSupportedVersions()
        {
            string str = this.Customer.OwnerLacksValue();
            return str;
        }

        public string EstablishSession()
        {
            string str = this.Duration.OwnerLacksValue();
            return str;
        }

        public string CloseSession()
        {
            string str = this.Notes.OwnerLacksValue();
            return str;
        }

        public int GetBillableStatus()
        {
            int num = this.BillableStatus.OwnerLacksValue();
            return num;
        }

        /// <summary>
        /// Returns 0 for the customer slot (6) and service-item slot (7) when IsBillable reads 1,
        /// and 1 otherwise. Example: after SetBillableStatus(1) both slots give 0; after
        /// SetBillableStatus(2) both give 1. Any other slot is internal error 0x388.
        /// </summary>
        protected internal override int ThrowSpecialFieldUsage(int field, int mode)
        {
            int num;
            int num2 = field;
            switch (num2)
            {
                case 6:
                    num = (this.IsBillable.OwnerLacksValue() == 1) ? 0 : 1;
                    break;

                case 7:
                    num = (this.IsBillable.OwnerLacksValue() == 1) ? 0 : 1;
                    break;

                default:
                    throw new QbStatusException(0x388, "Internal error: Unknown usage for field " + field);
            }
            return num;
        }

        protected internal override void ThrowUpdateNotSupported()
        {
            // Returns without error on 6.0 or later; older versions cannot modify these
            // transactions.
            if (!this.IsVersionSupported("6.0"))
            {
                throw new QbStatusException(0x2f0, "QBXMLVersion must be 6.0 or higher to modify Time Tracking transactions.");
            }
        }

        /// <summary>
        /// Both flags are reset to 0 first so a previous status never leaves a stale flag behind.
        /// Status 1 sets IsBillable to 1, 2 sets IsBillable to 2, and 3 sets IsBilled to 1. Any
        /// other number leaves both flags at 0 but is still assigned to BillableStatus.
        /// </summary>
        public void SetBillableStatus(int status)
        {
            this.BillableStatus.AssignValue(status);
            this.IsBillable.SetValue(0);
            this.IsBilled.SetValue(0);
            if (status == 1)
            {
                this.IsBillable.SetValue(1);
            }
            if (status == 2)
            {
                this.IsBillable.SetValue(2);
            }
            if (status == 3)
            {
                this.IsBilled.SetValue(1);
            }
        }
    }
}
