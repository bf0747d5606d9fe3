/*
 * Models an employee record, its payroll settings and two kinds of transaction line as groups of
 * field objects that read from and write to XML text. The field-holding classes create their child
 * fields in OnInitialized, ClearState or a constructor, then list them in a fixed-size Fields
 * array with a matching FieldCount, which the base classes walk when parsing through SetValue or
 * building XML. Employee owns a PayrollInfo, and PayrollInfo owns an EarningsList of Earnings
 * lines plus two HoursAccrual groups; Employee's public getters and setters mostly forward to one
 * field each. DepositLine keeps Override copies of its memo, check number and class in step with
 * the plain fields, and switches to a payment-only XML form once a payment transaction ID is set.
 * EarningsList and EntryList differ only in the line type they create for each parsed line.
 */
using System;
using System.Xml.XPath;
using System.Windows.Forms;
using System.Security.Cryptography;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.Win32;

namespace QbXml.Transactions
{
    /// <summary>
    /// A deposit line with two output shapes: the plain fields describing the deposited item, or a
    /// payment-linked form built from PaymentTxnId, PaymentTxnLineId and the three Override fields.
    /// BuildFieldsXml picks the shape.
    /// </summary>
    internal sealed class DepositLine : AddModField, System.ICloneable
    {
        /// <summary>
        /// None of these fields is created here; OnInitialized builds all of them with a null
        /// owner, so they are null until the Initialize call in a constructor has run.
        /// </summary>
        private TextField TxnType;
        private TextField TxnId;
        private TextField PaymentTxnId;
        private TextField PaymentTxnLineId;
        private TextField Memo;
        private TextField CheckNumber;
        private TextField OverrideMemo;
        private TextField OverrideCheckNumber;
        private ListReferenceField Entity;
        private ListReferenceField Account;
        private ListReferenceField PaymentMethod;
        private ListReferenceField ClassRef;
        private ListReferenceField OverrideClassRef;
        private DollarAmount Amount;

        public DepositLine()
        {
            this.Initialize("DepositLine", 1, 1, 2);
        }

        /// <summary>
        /// Same Initialize call as the parameterless constructor, then the text is parsed at once.
        /// SetValue reads Memo, CheckNumber and ClassRef and writes the Override fields, so those
        /// objects must already exist when it runs.
        /// </summary>
        public DepositLine(string value)
        {
            this.Initialize("DepositLine", 1, 1, 2);
            this.SetValue(value);
        }

        /// <summary>
        /// MemberwiseClone is shallow, so the copy shares the same field objects as the original;
        /// setting Memo on the clone also changes the original's Memo.
        /// </summary>
        public object Clone()
        {
            object a = MemberwiseClone();
            return a;
        }

        public override string GetTypeName()
        {
            // The reported type name carries a Ret suffix, while Initialize registers the plain
            // name DepositLine, so the two strings differ.
            string a = "DepositLineRet";
            return a;
        }

        /// <summary>
        /// Creation order and Fields order differ: the Override fields are created early but
        /// appended last, after Amount.
        /// </summary>
        protected internal override void OnInitialized()
        {
            this.TxnType = new TextField(null, "", "TxnType", "TxnType", 2, 2, 0);
            this.TxnId = new TextField(null, "", "Id", "TxnID", 2, 2, 0);
            // ListIdField is inherited rather than declared in this class; it takes slot 2 in
            // Fields.
            this.ListIdField = new TextField(null, "", "LineId", "TxnLineID", 2, 0, 0);
            this.PaymentTxnId = new TextField(null, "", "PaymentTxnID", "PaymentTxnID", 3, 3, 2);
            this.PaymentTxnLineId = new TextField(null, "", "PaymentTxnLineID", "PaymentTxnLineID", 3, 3, 2);
            this.OverrideMemo = new TextField(null, "", "OverrideMemo", "OverrideMemo", 3, 3, 1);
            this.OverrideCheckNumber = new TextField(null, "", "OverrideCheckNumber", "OverrideCheckNumber", 3, 3, 1);
            this.OverrideClassRef = new ListReferenceField(null, "", "OverrideClassRef", "OverrideClassRef", 3, 3, 1);
            this.Entity = new ListReferenceField(null, "", "Entity", "EntityRef", 1, 1, 2);
            this.Account = new ListReferenceField(null, "", "Account", "AccountRef", 1, 1, 2);
            this.Memo = new TextField(null, "", "Memo", "Memo", 1, 1, 2);
            this.CheckNumber = new TextField(null, "", "CheckNumber", "CheckNumber", 1, 1, 2);
            this.PaymentMethod = new ListReferenceField(null, "", "PaymentMethod", "PaymentMethodRef", 1, 1, 2);
            this.ClassRef = new ListReferenceField(null, "", "Class", "ClassRef", 1, 1, 2);
            this.Amount = new DollarAmount(null, "", "Amount", "Amount", 1, 1, 2);
            // FieldCount restarts at zero and is bumped with each assignment, so after the
            // fifteenth entry it equals 15, the exact array length. Adding a field needs a bigger
            // array, or the next increment writes past the end.
            this.FieldCount = 0;
            this.Fields = new DataField[15];
            this.Fields[this.FieldCount++] = this.TxnType;
            this.Fields[this.FieldCount++] = this.TxnId;
            this.Fields[this.FieldCount++] = this.ListIdField;
            this.Fields[this.FieldCount++] = this.PaymentTxnId;
            this.Fields[this.FieldCount++] = this.PaymentTxnLineId;
            this.Fields[this.FieldCount++] = this.Entity;
            this.Fields[this.FieldCount++] = this.Account;
            this.Fields[this.FieldCount++] = this.Memo;
            this.Fields[this.FieldCount++] = this.CheckNumber;
            this.Fields[this.FieldCount++] = this.PaymentMethod;
            this.Fields[this.FieldCount++] = this.ClassRef;
            this.Fields[this.FieldCount++] = this.Amount;
            this.Fields[this.FieldCount++] = this.OverrideMemo;
            this.Fields[this.FieldCount++] = this.OverrideCheckNumber;
            this.Fields[this.FieldCount++] = this.OverrideClassRef;
        }

        /// <summary>
        /// With no PaymentTxnId the base walk over Fields builds the XML. With one, only
        /// PaymentTxnId plus whichever of PaymentTxnLineId, OverrideMemo, OverrideCheckNumber and
        /// OverrideClassRef hold values are written, in that order, and Entity, Account, Amount and
        /// the other plain fields are left out. Example: PaymentTxnId and OverrideMemo set, the
        /// rest empty, gives PaymentTxnId's XML followed by OverrideMemo's and nothing more.
        /// </summary>
        protected internal override string BuildFieldsXml()
        {
            bool value = this.PaymentTxnId.HoldsValue();
            string text;
            if (!value)
            {
                text = base.BuildFieldsXml();
            }
            else
            {
                text = "";
                // Written without a check because HoldsValue has already returned true for it on
                // this path.
                text += this.PaymentTxnId.ToXml();
                value = this.PaymentTxnLineId.HoldsValue();
                if (value)
                {
                    text += this.PaymentTxnLineId.ToXml();
                }
                value = this.OverrideMemo.HoldsValue();
                if (value)
                {
                    text += this.OverrideMemo.ToXml();
                }
                value = this.OverrideCheckNumber.HoldsValue();
                if (value)
                {
                    text += this.OverrideCheckNumber.ToXml();
                }
                value = this.OverrideClassRef.HoldsValue();
                if (value)
                {
                    text += this.OverrideClassRef.ToXml();
                }
            }
            return text;
        }

        /// <summary>
        /// After the base parse fills the plain fields, each Override field is seeded from its
        /// plain counterpart. A line read from a response and sent back in payment form therefore
        /// keeps the same memo, check number and class. Memo and CheckNumber are copied through
        /// OwnerLacksValue; the class is copied through ToXmlValue.
        /// </summary>
        internal override void SetValue(string value)
        {
            base.SetValue(value);
            this.OverrideMemo.SetValue(this.Memo.OwnerLacksValue());
            this.OverrideCheckNumber.SetValue(this.CheckNumber.OwnerLacksValue());
            this.OverrideClassRef.SetValue(this.ClassRef.ToXmlValue());
        }

        /// <summary>
        /// Go by the field each setter touches rather than its name: SetTypeName and SetModTag fill
        /// Entity, SetEntityTypeName and SetValueText fill Account, and SetRequiredVersion and
        /// SetExtraTag fill PaymentMethod. In each pair the first calls SetXmlTag and the second
        /// SetFullName.
        /// </summary>
        public void SetTypeName(string value)
        {
            this.Entity.SetXmlTag(value);
        }

        public void SetModTag(string value)
        {
            this.Entity.SetFullName(value);
        }

        public void SetEntityTypeName(string value)
        {
            this.Account.SetXmlTag(value);
        }

        public void SetValueText(string value)
        {
            this.Account.SetFullName(value);
        }

        /// <summary>
        /// Memo and OverrideMemo are written together, so both XML forms carry the same text. The
        /// check number and class setters below pair their fields the same way.
        /// </summary>
        public void SetOtherText(string value)
        {
            this.Memo.SetValueAndMark(value);
            this.OverrideMemo.SetValueAndMark(value);
        }

        public void SetCheckNumber(string value)
        {
            this.CheckNumber.SetValueAndMark(value);
            this.OverrideCheckNumber.SetValueAndMark(value);
        }

        public void SetRequiredVersion(string value)
        {
            this.PaymentMethod.SetXmlTag(value);
        }

        public void SetExtraTag(string value)
        {
            this.PaymentMethod.SetFullName(value);
        }

        /// <summary>
        /// Class setters update ClassRef and OverrideClassRef together, matching what SetValue does
        /// after a parse.
        /// </summary>
        public void SetTagPath(string value)
        {
            this.ClassRef.SetXmlTag(value);
            this.OverrideClassRef.SetXmlTag(value);
        }

        public void SetClassName(string value)
        {
            this.ClassRef.SetFullName(value);
            this.OverrideClassRef.SetFullName(value);
        }

        /// <summary>
        /// The raw string goes to ParseAmount for conversion; no other field is touched.
        /// </summary>
        public void SetAmount(string value)
        {
            this.Amount.ParseAmount(value);
        }

        /// <summary>
        /// Once this ID holds a value, BuildFieldsXml switches this line to its payment-only form.
        /// </summary>
        public void SetPaymentTxnId(string value)
        {
            this.PaymentTxnId.SetValueAndMark(value);
        }

        public void SetPaymentTxnLineId(string value)
        {
            this.PaymentTxnLineId.SetValueAndMark(value);
        }

        /// <summary>
        /// Each getter from here on forwards to one field, named in its body: OwnerLacksValue on
        /// most fields, and GetOrdinal as a second reading on Entity, Account, PaymentMethod and
        /// ClassRef. None of the Override fields has a getter.
        /// </summary>
        public string OwnerHasKey()
        {
            string result = this.TxnType.OwnerLacksValue();
            return result;
        }

        public string OwnerLacksValue()
        {
            string result = this.TxnId.OwnerLacksValue();
            return result;
        }

        public string GetOrdinal()
        {
            string result = this.Entity.OwnerLacksValue();
            return result;
        }

        public string MarkModified()
        {
            string result = this.Entity.GetOrdinal();
            return result;
        }

        public string IsModified()
        {
            string result = this.Account.OwnerLacksValue();
            return result;
        }

        public string MarkForced()
        {
            string result = this.Account.GetOrdinal();
            return result;
        }

        public string IsForced()
        {
            string result = this.Memo.OwnerLacksValue();
            return result;
        }

        public string GetPresence()
        {
            string result = this.CheckNumber.OwnerLacksValue();
            return result;
        }

        public string GetFieldName()
        {
            string result = this.PaymentMethod.OwnerLacksValue();
            return result;
        }

        public string GetPaymentMethodName()
        {
            string result = this.PaymentMethod.GetOrdinal();
            return result;
        }

        public string GetClassId()
        {
            string result = this.ClassRef.OwnerLacksValue();
            return result;
        }

        public string GetClassName()
        {
            string result = this.ClassRef.GetOrdinal();
            return result;
        }

        public string GetAmount()
        {
            string result = this.Amount.OwnerLacksValue();
            return result;
        }

        public string GetPaymentTxnId()
        {
            string result = this.PaymentTxnId.OwnerLacksValue();
            return result;
        }

        public string GetPaymentTxnLineId()
        {
            string result = this.PaymentTxnLineId.OwnerLacksValue();
            return result;
        }
    }
    /// <summary>
    /// A LineContainer whose only own work is AddLine; every constructor argument goes straight to
    /// the base.
    /// </summary>
    internal sealed class EarningsList : LineContainer
    {
        internal EarningsList(object owner, string fieldName, string itemFieldName, string xmlTag, string itemXmlTag, int addLevel, int modLevel, int queryLevel) : base(owner, fieldName, itemFieldName, xmlTag, itemXmlTag, addLevel, modLevel, queryLevel)
        {
        }
        public override void AddLine(string line)
        {
            // The Earnings string constructor runs Initialize and then SetValue on the line, so
            // each entry is parsed when it is added.
            this.Lines.Add(new Earnings(line));
        }
    }
    /// <summary>
    /// Payroll settings nested in Employee: pay period, payroll class, an earnings list with its
    /// clear flag, the time-data choice, and the sick and vacation accruals. It writes itself under
    /// a Mod-suffixed tag and counts as included when any child is.
    /// </summary>
    internal sealed class PayrollInfo : CompositeField
    {
        internal EnumField PayPeriod;
        internal ListReferenceField PayrollClass;
        internal BooleanField ClearEarnings;
        internal EarningsList Earnings;
        internal EnumField UseTimeDataToCreatePaychecks;
        internal BoolField IsUsingTimeDataToCreatePaychecks;
        internal HoursAccrual SickHours;
        internal HoursAccrual VacationHours;

        /// <summary>
        /// The owner and the add, mod and query levels go to the base. The children receive the
        /// same owner, except SickHours and VacationHours, which get null here and are attached to
        /// the owner only while ToXml runs.
        /// </summary>
        internal PayrollInfo(object owner, string fieldName, string xmlTag, int addLevel, int modLevel, int queryLevel) : base(owner, fieldName, xmlTag, addLevel, modLevel, queryLevel)
        {
            // The last EnumField argument equals the highest code registered with SetChoice below:
            // 7 for PayPeriod and 2 for the time-data choice.
            this.PayPeriod = new EnumField(owner, 0, "PayPeriod", "PayPeriod", 1, 0, 2, 7);
            this.PayrollClass = new ListReferenceField(owner, "", "PayrollClass", "ClassRef", 1, 1, 2);
            this.ClearEarnings = new BooleanField(owner, false, "ClearEarnings", "ClearEarnings", 2, 1, 2);
            this.Earnings = new EarningsList(owner, "Earnings", "", "Earnings", "", 1, 1, 2);
            this.UseTimeDataToCreatePaychecks = new EnumField(owner, 0, "UseTimeDataToCreatePaychecks", "UseTimeDataToCreatePaychecks", 1, 1, 2, 2);
            this.SickHours = new HoursAccrual(null, "SickHours", "SickHours", 1, 1, 2);
            this.VacationHours = new HoursAccrual(null, "VacationHours", "VacationHours", 1, 1, 2);
            // The Is-form of the time-data field is created after the enum form but placed before
            // it in Fields.
            this.IsUsingTimeDataToCreatePaychecks = new BoolField(owner, 0, "IsUsingTimeDataToCreatePaychecks", "IsUsingTimeDataToCreatePaychecks", 1, 1, 2);
            // Eight slots for eight children; FieldCount ends at 8.
            base.Fields = new DataField[8];
            this.FieldCount = 0;
            base.Fields[this.FieldCount++] = this.PayPeriod;
            base.Fields[this.FieldCount++] = this.PayrollClass;
            base.Fields[this.FieldCount++] = this.ClearEarnings;
            base.Fields[this.FieldCount++] = this.Earnings;
            base.Fields[this.FieldCount++] = this.IsUsingTimeDataToCreatePaychecks;
            base.Fields[this.FieldCount++] = this.UseTimeDataToCreatePaychecks;
            base.Fields[this.FieldCount++] = this.SickHours;
            base.Fields[this.FieldCount++] = this.VacationHours;
            // The whole group gets required version 2.0 and is marked offline-only. Inside it, the
            // Is-form of the time-data field gets region version 2.1 and the enum form required
            // version 3.0.
            this.SetRequiredVersion("2.0");
            base.MarkOfflineOnly();
            this.IsUsingTimeDataToCreatePaychecks.SetRegionVersion("2.1");
            this.UseTimeDataToCreatePaychecks.SetRequiredVersion("3.0");
            // Code 0 is NotSet for both enums, and SetUseTimeData treats 0 specially.
            this.UseTimeDataToCreatePaychecks.SetChoice("NotSet", 0);
            this.UseTimeDataToCreatePaychecks.SetChoice("UseTimeData", 1);
            this.UseTimeDataToCreatePaychecks.SetChoice("DoNotUseTimeData", 2);
            this.PayPeriod.SetChoice("NotSet", 0);
            this.PayPeriod.SetChoice("Daily", 1);
            this.PayPeriod.SetChoice("Weekly", 2);
            this.PayPeriod.SetChoice("Biweekly", 3);
            this.PayPeriod.SetChoice("Semimonthly", 4);
            this.PayPeriod.SetChoice("Monthly", 5);
            this.PayPeriod.SetChoice("Quarterly", 6);
            this.PayPeriod.SetChoice("Yearly", 7);
        }

        /// <summary>
        /// Parses the text twice. The base fills the simple children; then the same text is wrapped
        /// in a DummyTag element, parsed in fragment mode and passed to Earnings.ParseLines so the
        /// list gets its lines. The wrapper gives the text one enclosing element even when it holds
        /// several sibling Earnings elements.
        /// </summary>
        internal override void SetValue(string value)
        {
            base.SetValue(value);
            var codec = new XmlTextCodec();
            codec.SetFragmentMode(true);
            codec.Parse("<DummyTag>" + value + "</DummyTag>");
            this.Earnings.ParseLines(codec);
        }

        /// <summary>
        /// Returns the ConnectionList from Earnings.GetOwner, the same list ResetEarnings clears.
        /// </summary>
        internal ConnectionList OwnerHasKey()
        {
            return this.Earnings.GetOwner();
        }

        /// <summary>
        /// These accessors read single children: the int results come from the two EnumFields,
        /// PayrollClass is read two ways, and MarkForced returns the ClearEarnings bool.
        /// </summary>
        internal int OwnerLacksValue()
        {
            return this.PayPeriod.OwnerLacksValue();
        }

        internal string GetOrdinal()
        {
            return this.PayrollClass.OwnerLacksValue();
        }

        internal string MarkModified()
        {
            return this.PayrollClass.GetOrdinal();
        }

        internal int IsModified()
        {
            return this.UseTimeDataToCreatePaychecks.OwnerLacksValue();
        }

        internal bool MarkForced()
        {
            return this.ClearEarnings.OwnerLacksValue();
        }

        internal void SetPayPeriod(int value)
        {
            this.PayPeriod.AssignValue(value);
        }

        internal void SetPayrollClassId(string value)
        {
            this.PayrollClass.SetXmlTag(value);
        }

        internal void SetPayrollClassName(string value)
        {
            this.PayrollClass.SetFullName(value);
        }

        /// <summary>
        /// The code goes to both the enum and the Is-form field. For 0, which is NotSet, the
        /// Is-form field is also marked not included; for 1 or 2 its inclusion is left as the
        /// setters made it. Example: SetUseTimeData(2) sets both fields to 2 and leaves inclusion
        /// alone.
        /// </summary>
        internal void SetUseTimeData(int value)
        {
            this.UseTimeDataToCreatePaychecks.AssignValue(value);
            this.IsUsingTimeDataToCreatePaychecks.SetValue(value);
            if (value == 0)
            {
                this.IsUsingTimeDataToCreatePaychecks.SetIncluded(false);
            }
        }

        internal void SetClearEarnings(bool value)
        {
            this.ClearEarnings.SetValue(value);
        }

        /// <summary>
        /// Reports the clear-earnings flag, and false when there is no earnings list. Employee's
        /// GetSessionParameter turns this into True or False.
        /// </summary>
        public bool IsForced()
        {
            bool result;
            if (this.Earnings == null)
            {
                result = false;
            }
            else
            {
                result = this.MarkForced();
            }
            return result;
        }

        /// <summary>
        /// Only a true request acts: it raises ClearEarnings and empties the earnings lines. A
        /// false request does nothing, so it neither lowers an already raised flag nor brings back
        /// cleared lines.
        /// </summary>
        public void ResetEarnings(bool reset)
        {
            if (reset && this.Earnings != null)
            {
                this.SetClearEarnings(true);
                this.Earnings.GetOwner().Clear();
            }
        }

        /// <summary>
        /// The open and close tags add Mod to the group's tag. If GetTag yields
        /// EmployeePayrollInfo, the element is named EmployeePayrollInfoMod.
        /// </summary>
        public override string OpenTagForValue()
        {
            string result = "<" + this.GetTag() + "Mod>";
            return result;
        }

        public override string CloseTagForValue()
        {
            string result = "</" + this.GetTag() + "Mod>";
            return result;
        }

        /// <summary>
        /// SickHours and VacationHours are built with a null owner. For the length of the base
        /// serialization each is pointed at this group's owner, then set back to null. The null
        /// checks skip an accrual that is absent.
        /// </summary>
        internal override string ToXml()
        {
            if (this.SickHours != null)
            {
                this.SickHours.SetOwner(this.GetOwner());
            }
            if (this.VacationHours != null)
            {
                this.VacationHours.SetOwner(this.GetOwner());
            }
            string result = base.ToXml();
            if (this.SickHours != null)
            {
                this.SickHours.SetOwner(null);
            }
            if (this.VacationHours != null)
            {
                this.VacationHours.SetOwner(null);
            }
            return result;
        }

        /// <summary>
        /// Included as soon as any child reports IsIncluded, checked in Fields order. When no child
        /// is included, the whole group is left out.
        /// </summary>
        internal override bool IsIncluded()
        {
            for (int index = 0; index < this.FieldCount; index++)
            {
                if (base.Fields[index].IsIncluded())
                {
                    return true;
                }
            }
            return false;
        }
    }

    /// <summary>
    /// Employee record request. ClearState builds twenty-nine fields in a fixed index order, and
    /// the public members forward to single fields or to PayrollSettings. The overrides handle name
    /// validation, the name pseudo-field at index -1, the clear-earnings session parameter and the
    /// address flag set before XML is built.
    /// </summary>
    internal sealed class Employee : QueryRequestBase
    {
        internal TextField ListId;
        internal BooleanField IsActive;
        internal NameComposite NameGroup;
        internal AddressBlock Address;
        internal TextField Phone;
        internal TextField Mobile;
        internal TextField Pager;
        internal TextField PagerPin;
        internal TextField AltPhone;
        internal TextField Fax;
        internal TextField Email;
        internal TextField Ssn;
        internal EnumField EmployeeType;
        internal EnumField Gender;
        internal DateField HiredDate;
        internal DateField ReleasedDate;
        internal DateField BirthDate;
        internal TextField AccountNumber;
        internal TextField TimeCreated;
        internal TextField TimeModified;
        internal TextField EditSequence;
        internal TextField EmployeeName;
        internal TextField Salutation;
        internal TextField FirstName;
        internal TextField MiddleName;
        internal TextField LastName;
        internal TextField PrintAs;
        internal TextField Notes;
        internal PayrollInfo PayrollSettings;
        internal ListReferenceField BillingRate;

        internal override string ObjectName()
        {
            return "Employee";
        }

        /// <summary>
        /// Rebuilds every field from scratch, so earlier values are dropped. FieldCount is preset
        /// to 29 and each field is stored at an explicit index, so indices 0 through 28 must all be
        /// filled. NameGroup is not among them; it wraps five fields that are: EmployeeName,
        /// Salutation, FirstName, MiddleName and LastName.
        /// </summary>
        protected internal override void ClearState()
        {
            this.Fields = new DataField[29];
            this.FieldCount = 29;
            this.ListId = new TextField(this, "", "Id", "ListID", 2, 0, 2);
            this.TimeCreated = new TextField(this, "", "TimeCreated", "TimeCreated", 2, 2, 0);
            this.TimeModified = new TextField(this, "", "TimeModified", "TimeModified", 2, 2, 0);
            this.EditSequence = new TextField(this, "", "EditSequence", "EditSequence", 2, 0, 2, 16);
            this.EmployeeName = new TextField(this, "", "EmployeeName", "Name", 2, 2, 0, 41);
            this.IsActive = new BooleanField(this, true, "IsActive", "IsActive", 1, 1, 2);
            this.Salutation = new TextField(this, "", "Salutation", "Salutation", 1, 1, 2, 15);
            this.FirstName = new TextField(this, "", "FirstName", "FirstName", 1, 1, 2, 25);
            this.MiddleName = new TextField(this, "", "MiddleInitial", "MiddleName", 1, 1, 2, 5);
            this.LastName = new TextField(this, "", "LastName", "LastName", 1, 1, 2, 25);
            this.Address = new AddressBlock(this, "", "Address", "EmployeeAddress", 1, 1, 2);
            this.PrintAs = new TextField(this, "", "PrintAs", "PrintAs", 1, 1, 2, 41);
            this.Phone = new TextField(this, "", "Phone", "Phone", 1, 1, 2, 21);
            this.Mobile = new TextField(this, "", "Mobile", "Mobile", 1, 1, 2, 21);
            this.Pager = new TextField(this, "", "Pager", "Pager", 1, 1, 2, 21);
            this.PagerPin = new TextField(this, "", "PagerPIN", "PagerPIN", 1, 1, 2, 10);
            this.AltPhone = new TextField(this, "", "AltPhone", "AltPhone", 1, 1, 2, 21);
            this.Fax = new TextField(this, "", "Fax", "Fax", 1, 1, 2, 21);
            // Ssn and Gender carry alternate tags set through SetCanadianTag and SetUkTag: SIN and
            // NiNumber for Ssn, Sex for Gender.
            this.Ssn = new TextField(this, "", "SSN", "SSN", 1, 2, 2, 15);
            this.Email = new TextField(this, "", "Email", "Email", 1, 1, 2, 99);
            this.EmployeeType = new EnumField(this, 0, "EmployeeType", "EmployeeType", 1, 2, 2, 4);
            this.Gender = new EnumField(this, 0, "Gender", "Gender", 1, 2, 2, 2);
            this.HiredDate = new DateField(this, "", "HiredDate", "HiredDate", 1, 2, 2);
            this.ReleasedDate = new DateField(this, "", "ReleasedDate", "ReleasedDate", 1, 2, 2);
            this.BirthDate = new DateField(this, "", "BirthDate", "BirthDate", 1, 1, 2);
            this.AccountNumber = new TextField(this, "", "AccountNumber", "AccountNumber", 1, 1, 2, 99);
            // NameGroup is built from the name fields already created above, so it must come after
            // them. It serves the full-name getter, the name setter and the level override for
            // index -1.
            this.NameGroup = new NameComposite(this.EmployeeName, this.Salutation, this.FirstName, this.MiddleName, this.LastName);
            this.Notes = new TextField(this, "", "Notes", "Notes", 1, 1, 2);
            // PayrollSettings gets this Employee as owner and passes it on to every child except
            // the two accruals.
            this.PayrollSettings = new PayrollInfo(this, "PayrollInfo", "EmployeePayrollInfo", 1, 1, 2);
            this.BillingRate = new ListReferenceField(this, "", "BillingRate", "BillingRateRef", 1, 1, 2);
            // Per-field versions: IsActive gets extra version 3.0, Mobile, Pager, PagerPin and Fax
            // 2.1, BirthDate 2.0 and BillingRate 6.0.
            this.IsActive.SetExtraVersion("3.0");
            this.Address.SetIsEmployeeAddress(true);
            this.Mobile.SetRequiredVersion("2.1");
            this.Pager.SetRequiredVersion("2.1");
            this.PagerPin.SetRequiredVersion("2.1");
            this.Fax.SetRequiredVersion("2.1");
            this.BirthDate.SetRequiredVersion("2.0");
            this.BillingRate.SetRequiredVersion("6.0");
            this.Ssn.SetCanadianTag("SIN");
            this.Ssn.SetUkTag("NiNumber");
            this.Gender.SetUkTag("Sex");
            // EmployeeType codes run 1 to 4 and Gender codes 1 to 2, each top code matching the
            // last constructor argument; neither registers a code 0.
            this.EmployeeType.SetChoice("Regular", 1);
            this.EmployeeType.SetChoice("Officer", 2);
            this.EmployeeType.SetChoice("Statutory", 3);
            this.EmployeeType.SetChoice("Owner", 4);
            this.Gender.SetChoice("Male", 1);
            this.Gender.SetChoice("Female", 2);
            this.Fields[0] = this.ListId;
            this.Fields[1] = this.TimeCreated;
            this.Fields[2] = this.TimeModified;
            this.Fields[3] = this.EditSequence;
            this.Fields[4] = this.EmployeeName;
            this.Fields[5] = this.IsActive;
            this.Fields[6] = this.Salutation;
            this.Fields[7] = this.FirstName;
            this.Fields[8] = this.MiddleName;
            this.Fields[9] = this.LastName;
            this.Fields[10] = this.Address;
            this.Fields[11] = this.PrintAs;
            this.Fields[12] = this.Phone;
            this.Fields[13] = this.Mobile;
            this.Fields[14] = this.Pager;
            this.Fields[15] = this.PagerPin;
            this.Fields[16] = this.AltPhone;
            this.Fields[17] = this.Fax;
            this.Fields[18] = this.Ssn;
            this.Fields[19] = this.Email;
            this.Fields[20] = this.EmployeeType;
            this.Fields[21] = this.Gender;
            this.Fields[22] = this.HiredDate;
            this.Fields[23] = this.ReleasedDate;
            this.Fields[24] = this.BirthDate;
            this.Fields[25] = this.AccountNumber;
            this.Fields[26] = this.Notes;
            this.Fields[27] = this.BillingRate;
            // PayrollSettings takes the last slot, 28, so it follows every simple field in Fields
            // order.
            this.Fields[28] = this.PayrollSettings;
        }

        /// <summary>
        /// The owner becomes the Listener only when it is an EmployeeComponentBase; any other
        /// owner, null included, leaves Listener as it was. ClearState then builds the fields, so
        /// none exist before this constructor finishes.
        /// </summary>
        public Employee(object owner, object connection) : base(connection)
        {
            if (owner is EmployeeComponentBase)
            {
                this.Listener = (owner as EmployeeComponentBase);
            }
            this.ClearState();
        }

        /// <summary>
        /// Go by the field in each body from here on: GetXPathText reads Notes, GetXText reads
        /// Phone, ResetMessageSetId reads AltPhone, GetCompanyFileName reads Email, and
        /// EstablishSession and CloseSession read the hired and released dates.
        /// </summary>
        public string GetListId()
        {
            string result = this.ListId.OwnerLacksValue();
            return result;
        }

        public bool QueryDataExt()
        {
            bool result = this.IsActive.OwnerLacksValue();
            return result;
        }

        public void SetIsActive(bool value)
        {
            this.IsActive.AssignValue(value);
        }

        public string GetXPathText()
        {
            string result = this.Notes.OwnerLacksValue();
            return result;
        }

        public string GetXChildCount()
        {
            // Returns the full name as NameComposite assembles it, not a single field.
            string result = this.NameGroup.GetFullName();
            return result;
        }

        public string GetXElement()
        {
            string result = this.Address.GetPresence();
            return result;
        }

        public string GetXText()
        {
            string result = this.Phone.OwnerLacksValue();
            return result;
        }

        public string ResetMessageSetId()
        {
            string result = this.AltPhone.OwnerLacksValue();
            return result;
        }

        public string GetSsn()
        {
            string result = this.Ssn.OwnerLacksValue();
            return result;
        }

        public string GetCompanyFileName()
        {
            string result = this.Email.OwnerLacksValue();
            return result;
        }

        /// <summary>
        /// GetDllVersion returns the EmployeeType code and GetSupportedVersions returns the Gender
        /// code, as set through SetEmployeeType and SetGender.
        /// </summary>
        public int GetDllVersion()
        {
            int result = this.EmployeeType.OwnerLacksValue();
            return result;
        }

        public int GetSupportedVersions()
        {
            int result = this.Gender.OwnerLacksValue();
            return result;
        }

        public string EstablishSession()
        {
            string result = this.HiredDate.OwnerLacksValue();
            return result;
        }

        public string CloseSession()
        {
            string result = this.ReleasedDate.OwnerLacksValue();
            return result;
        }

        public string GetAccountNumber()
        {
            string result = this.AccountNumber.OwnerLacksValue();
            return result;
        }

        /// <summary>
        /// These setters only store values: SetMessageSetId writes Notes through SetValue2,
        /// BuildGetXml sets the name group, NotifyStatusText hands text to
        /// Address.ApplyAddressText, and SendRequest sets Phone.
        /// </summary>
        public void SetMessageSetId(string value)
        {
            this.Notes.SetValue2(value);
        }

        public void BuildGetXml(string value)
        {
            this.NameGroup.SetFromTextMarked(value);
        }

        public void NotifyStatusText(string value)
        {
            this.Address.ApplyAddressText(value);
        }

        public void SendRequest(string value)
        {
            this.Phone.SetValueAndMark(value);
        }

        public void SetAltPhone(string value)
        {
            this.AltPhone.SetValueAndMark(value);
        }

        public void SetSsn(string value)
        {
            this.Ssn.SetValueAndMark(value);
        }

        public void SetEmail(string value)
        {
            this.Email.SetValueAndMark(value);
        }

        /// <summary>
        /// Enum setters take the integer code registered in ClearState: EmployeeType 1 Regular
        /// through 4 Owner, Gender 1 Male or 2 Female.
        /// </summary>
        public void SetEmployeeType(int value)
        {
            this.EmployeeType.AssignValue(value);
        }

        public void SetGender(int value)
        {
            this.Gender.AssignValue(value);
        }

        public void SetHiredDate(string value)
        {
            this.HiredDate.SetValueAndMark(value);
        }

        public void SetReleasedDate(string value)
        {
            this.ReleasedDate.SetValueAndMark(value);
        }

        public void SetAccountNumber(string value)
        {
            this.AccountNumber.SetValueAndMark(value);
        }

        /// <summary>
        /// Payroll getters forward to PayrollInfo: GetPayPeriod reads PayPeriod, the two class
        /// getters read PayrollClass, and GetUseTimeData reads the time-data enum.
        /// </summary>
        public int GetPayPeriod()
        {
            int result = this.PayrollSettings.OwnerLacksValue();
            return result;
        }

        public string GetPayrollClassId()
        {
            string result = this.PayrollSettings.GetOrdinal();
            return result;
        }

        public string GetPayrollClassName()
        {
            string result = this.PayrollSettings.MarkModified();
            return result;
        }

        public int GetUseTimeData()
        {
            int result = this.PayrollSettings.IsModified();
            return result;
        }

        public void SetPayPeriod(int value)
        {
            this.PayrollSettings.SetPayPeriod(value);
        }

        public void SetPayrollClassId(string value)
        {
            this.PayrollSettings.SetPayrollClassId(value);
        }

        public void SetPayrollClassName(string value)
        {
            this.PayrollSettings.SetPayrollClassName(value);
        }

        public void SetUseTimeData(int value)
        {
            this.PayrollSettings.SetUseTimeData(value);
        }

        /// <summary>
        /// Returns the ConnectionList from the earnings field's GetOwner, the same list the
        /// ClearEarningsFlag parameter can clear.
        /// </summary>
        public ConnectionList GetEarnings()
        {
            return this.PayrollSettings.OwnerHasKey();
        }

        /// <summary>
        /// The accrual objects are returned by reference, so calling their setters changes this
        /// Employee's payroll settings.
        /// </summary>
        public HoursAccrual GetSickHours()
        {
            return this.PayrollSettings.SickHours;
        }

        public HoursAccrual GetVacationHours()
        {
            return this.PayrollSettings.VacationHours;
        }

        /// <summary>
        /// One named parameter is handled here. Reading ClearEarningsFlag returns the text True or
        /// False from PayrollSettings.IsForced; writing it passes its bool to ResetEarnings and
        /// returns an empty string. Any other name goes to the base. Example: writing true raises
        /// ClearEarnings and clears the earnings lines; writing false changes nothing.
        /// </summary>
        protected internal override string GetSessionParameter(ConfigSource parameter)
        {
            string result;
            if (parameter.NameEquals("ClearEarningsFlag"))
            {
                if (parameter.IsRead())
                {
                    result = this.PayrollSettings.IsForced()
                                 ? "True"
                                 : "False";
                }
                else
                {
                    this.PayrollSettings.ResetEarnings(parameter.GetBoolValue());
                    result = string.Empty;
                }
            }
            else
            {
                result = base.GetSessionParameter(parameter);
            }
            return result;
        }

        /// <summary>
        /// Only index 0 is checked: the request is refused with status 201 unless EmployeeName, or
        /// at least one of Salutation, FirstName, MiddleName and LastName, holds a value. Example:
        /// FirstName alone passes, and all five empty throws. Other indices pass with no check.
        /// </summary>
        protected internal override void PrepareField(int index)
        {
            if (index == 0)
            {
                if (!this.EmployeeName.HoldsValue())
                {
                    if (!(this.Salutation.HoldsValue() || this.FirstName.HoldsValue() || this.MiddleName.HoldsValue() || this.LastName.HoldsValue()))
                    {
                        throw new QbStatusException(201, "You must specify an employee name.");
                    }
                }
            }
        }

        /// <summary>
        /// Index -1 is the name pseudo-field, and its level goes to
        /// NameGroup.SetOverrideLevelWithFirst. Any other index throws status 902 with the index in
        /// the message, for example Invalid field index 7.
        /// </summary>
        protected internal override void ThrowInvalidFieldIndex(int index, int level)
        {
            if (index == -1)
            {
                this.NameGroup.SetOverrideLevelWithFirst(level);
                return;
            }
            throw new QbStatusException(902, "Invalid field index " + index);
        }

        /// <summary>
        /// Pairs with the method above: -1 is named Name, and every other index gets Unknown.
        /// </summary>
        protected internal override string GetFieldName(int index)
        {
            string result;
            if (index != -1)
            {
                result = "Unknown";
            }
            else
            {
                result = "Name";
            }
            return result;
        }

        /// <summary>
        /// Returns the name unchanged.
        /// </summary>
        internal override string FormatName(string name)
        {
            string result = name;
            return result;
        }

        /// <summary>
        /// Before each base build, Address is told whether to act as a shipping address from
        /// HasOnlineTickets, so the flag matches the state at the moment the XML is built.
        /// </summary>
        protected internal override string BuildFieldsXml(int index)
        {
            this.Address.SetIsShippingAddress(this.HasOnlineTickets());
            string result = base.BuildFieldsXml(index);
            return result;
        }
    }

    /// <summary>
    /// One earnings line: a wage payroll item plus either a flat Rate or a RatePercent. The two
    /// rate setters here never leave both filled.
    /// </summary>
    internal sealed class Earnings : AddModField, System.ICloneable
    {
        internal ListReferenceField PayrollItemWage;
        internal NumericTextField Rate;
        internal NumericTextField RatePercent;
        internal bool IsEnabled = false;

        public Earnings()
        {
            this.Initialize("Earnings", 1, 1, 2);
        }

        public Earnings(string value)
        {
            this.Initialize("Earnings", 1, 1, 2);
            this.SetValue(value);
        }

        /// <summary>
        /// Shallow copy: the clone shares the PayrollItemWage, Rate and RatePercent objects with
        /// the original.
        /// </summary>
        public object Clone()
        {
            object a = MemberwiseClone();
            return a;
        }

        public override string GetTypeName()
        {
            string a = "Earnings";
            return a;
        }

        /// <summary>
        /// The open and close tags are fixed literals, and the ForValue variants return the same
        /// text, so the element name is always Earnings.
        /// </summary>
        public override string OpenTag()
        {
            return "<Earnings>";
        }

        public override string CloseTag()
        {
            string result = "</Earnings>";
            return result;
        }

        public override string OpenTagForValue()
        {
            string a = this.OpenTag();
            return a;
        }

        public override string CloseTagForValue()
        {
            string a = this.CloseTag();
            return a;
        }

        /// <summary>
        /// Three fields in a three-slot array; FieldCount ends at 3.
        /// </summary>
        protected internal override void OnInitialized()
        {
            this.PayrollItemWage = new ListReferenceField(null, "", "PayrollItemWage", "PayrollItemWageRef", 0, 1, 2);
            this.Rate = new NumericTextField(null, "", "Rate", "Rate", 1, 1, 2);
            this.RatePercent = new NumericTextField(null, "", "RatePercent", "RatePercent", 1, 1, 2);
            this.FieldCount = 0;
            this.Fields = new DataField[3];
            this.Fields[this.FieldCount++] = this.PayrollItemWage;
            this.Fields[this.FieldCount++] = this.Rate;
            this.Fields[this.FieldCount++] = this.RatePercent;
        }

        /// <summary>
        /// The calls are the reverse of DepositLine's pattern: here SetTypeName calls SetFullName
        /// and SetModTag calls SetXmlTag on PayrollItemWage.
        /// </summary>
        public void SetTypeName(string value)
        {
            this.PayrollItemWage.SetFullName(value);
        }

        public void SetModTag(string value)
        {
            this.PayrollItemWage.SetXmlTag(value);
        }

        /// <summary>
        /// Rate and RatePercent exclude each other: the other field is blanked with an empty string
        /// before the new one is set. Example: SetEntityTypeName of 12.50 after SetValueText of 5
        /// leaves RatePercent empty and Rate at 12.50; SetValueText does the reverse.
        /// </summary>
        public void SetEntityTypeName(string value)
        {
            this.RatePercent.SetTextValue("");
            this.Rate.SetTextValue(value);
        }

        public void SetValueText(string value)
        {
            this.Rate.SetTextValue("");
            this.RatePercent.SetTextValue(value);
        }

        /// <summary>
        /// OwnerHasKey reads PayrollItemWage through GetOrdinal and OwnerLacksValue reads it
        /// through OwnerLacksValue; GetOrdinal returns Rate and MarkModified returns RatePercent.
        /// </summary>
        public string OwnerHasKey()
        {
            string a = this.PayrollItemWage.GetOrdinal();
            return a;
        }

        public string OwnerLacksValue()
        {
            string a = this.PayrollItemWage.OwnerLacksValue();
            return a;
        }

        public string GetOrdinal()
        {
            string a = this.Rate.OwnerLacksValue();
            return a;
        }

        public string MarkModified()
        {
            string a = this.RatePercent.OwnerLacksValue();
            return a;
        }
    }

    internal sealed partial class HoursAccrual : OptionalField, System.ICloneable
    {
        /// <summary>
        /// Seven duration, choice, flag and date fields describing one accrual group, such as the
        /// sick and vacation hours in PayrollInfo; they are created in OnInitialized.
        /// </summary>
        private DurationField HoursAvailable;
        private EnumField AccrualPeriod;
        private DurationField HoursAccrued;
        private DurationField MaximumHours;
        private BooleanField ResetEachYear;
        private DurationField HoursUsed;
        private DateField AccrualStartDate;
        internal bool IsLocked = false;

        /// <summary>
        /// The parameterless constructor runs Initialize. The six-argument constructor, which
        /// PayrollInfo uses, passes owner, names and the add, mod and query levels to the base and
        /// does nothing else itself.
        /// </summary>
        public HoursAccrual()
        {
            this.Initialize("Hours", 1, 1, 2);
        }

        public HoursAccrual(object owner, string fieldName, string xmlTag, int addLevel, int modLevel, int queryLevel) : base(owner, fieldName, xmlTag, addLevel, modLevel, queryLevel)
        {
        }

        /// <summary>
        /// Shallow copy: the clone shares all seven field objects with the original.
        /// </summary>
        public object Clone()
        {
            object result = this.MemberwiseClone();
            return result;
        }

        protected internal override void OnInitialized()
        {
            // Duration fields start at 0, and the start date starts empty.
            this.HoursAvailable = new DurationField(null, 0, "HoursAvailable", "HoursAvailable", 1, 1, 2);
            this.AccrualPeriod = new EnumField(null, 0, "AccrualPeriod", "AccrualPeriod", 1, 0, 2, 3);
            this.HoursAccrued = new DurationField(null, 0, "HoursAccrued", "HoursAccrued", 1, 1, 2);
            this.MaximumHours = new DurationField(null, 0, "MaximumHours", "MaximumHours", 1, 1, 2);
            this.ResetEachYear = new BooleanField(null, false, "HoursResetEachYear", "IsResettingHoursEachNewYear", 1, 0, 2);
            this.HoursUsed = new DurationField(null, 0, "HoursUsed", "HoursUsed", 1, 1, 2);
            this.AccrualStartDate = new DateField(null, "", "AccrualStartDate", "AccrualStartDate", 1, 1, 2);
            // Code 0 maps to an empty choice name rather than NotSet as in PayrollInfo.
            // AccrualPeriod's last constructor argument, 3, equals its highest code.
            this.AccrualPeriod.SetChoice("", 0);
            this.AccrualPeriod.SetChoice("BeginningOfYear", 1);
            this.AccrualPeriod.SetChoice("EveryHourOnPaycheck", 2);
            this.AccrualPeriod.SetChoice("EveryPaycheck", 3);
            // HoursUsed and AccrualStartDate require version 5.0; the other fields carry no
            // version here.
            this.HoursUsed.SetRequiredVersion("5.0");
            this.AccrualStartDate.SetRequiredVersion("5.0");
            // Fields are filled by explicit index with FieldCount preset to 7, the same pattern as
            // Employee.ClearState.
            base.Fields = new DataField[7];
            this.FieldCount = 7;
            base.Fields[0] = this.HoursAvailable;
            base.Fields[1] = this.AccrualPeriod;
            base.Fields[2] = this.HoursAccrued;
            base.Fields[3] = this.MaximumHours;
            base.Fields[4] = this.ResetEachYear;
            base.Fields[5] = this.HoursUsed;
            base.Fields[6] = this.AccrualStartDate;
        }

        /// <summary>
        /// Getters by field: OwnerHasKey gives the AccrualPeriod code, OwnerLacksValue the start
        /// date, GetOrdinal the hours accrued, MarkModified the hours available, IsModified the
        /// maximum, MarkForced the reset flag and IsForced the hours used.
        /// </summary>
        public int OwnerHasKey()
        {
            int result = this.AccrualPeriod.OwnerLacksValue();
            return result;
        }

        public string OwnerLacksValue()
        {
            string result = this.AccrualStartDate.OwnerLacksValue();
            return result;
        }

        public string GetOrdinal()
        {
            string result = this.HoursAccrued.OwnerLacksValue();
            return result;
        }

        public string MarkModified()
        {
            string result = this.HoursAvailable.OwnerLacksValue();
            return result;
        }

        public string IsModified()
        {
            string result = this.MaximumHours.OwnerLacksValue();
            return result;
        }

        public bool MarkForced()
        {
            bool result = this.ResetEachYear.OwnerLacksValue();
            return result;
        }

        public string IsForced()
        {
            string result = this.HoursUsed.OwnerLacksValue();
            return result;
        }

        public void SetAccrualPeriod(int value)
        {
            this.AccrualPeriod.AssignValue(value);
        }

        /// <summary>
        /// The start date is set through SetValue2, while the duration setters below pass their
        /// text to SetXmlTag on the field named in each body.
        /// </summary>
        public void SetAccrualStartDate(string value)
        {
            this.AccrualStartDate.SetValue2(value);
        }

        public void SetHoursAccrued(string value)
        {
            this.HoursAccrued.SetXmlTag(value);
        }

        public void SetValueText(string value)
        {
            this.HoursAvailable.SetXmlTag(value);
        }

        public void SetOtherText(string value)
        {
            this.MaximumHours.SetXmlTag(value);
        }

        public void SetHoursUsed(string value)
        {
            this.HoursUsed.SetXmlTag(value);
        }

        /// <summary>
        /// True is always written, but false is written only when the flag currently reads true. A
        /// false request against a false flag leaves the field untouched.
        /// </summary>
        public void SetResetEachYear(bool value)
        {
            if (value || this.ResetEachYear.OwnerLacksValue() != value)
            {
                this.ResetEachYear.SetValue(value);
            }
        }

        /// <summary>
        /// The group holds a value when any of its seven fields does, checked in Fields order; when
        /// all are empty the result is false.
        /// </summary>
        internal override bool HoldsValue()
        {
            for (int index = 0; index < this.FieldCount; index++)
            {
                if (base.Fields[index].HoldsValue())
                {
                    return true;
                }
            }
            return false;
        }
    }

    /// <summary>
    /// Same shape as EarningsList, but AddLine turns each line into a MarkupGroupLine instead of an
    /// Earnings entry.
    /// </summary>
    internal sealed class EntryList : LineContainer
    {
        internal EntryList(object owner, string fieldName, string itemFieldName, string xmlTag, string itemXmlTag, int addLevel, int modLevel, int queryLevel) : base(owner, fieldName, itemFieldName, xmlTag, itemXmlTag, addLevel, modLevel, queryLevel)
        {
        }

        public override void AddLine(string line)
        {
            this.Lines.Add(new MarkupGroupLine(line));
        }
    }
}
