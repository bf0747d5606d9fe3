/*
 * Models a vendor list record. ClearState builds thirty-four fields with length caps, version
 * requirements and offline-only marks, and places them in fixed Fields slots. The contact name is
 * a NameComposite over five of those fields; it lives outside the array and is addressed as field
 * -1, "ContactName". Setters mark a field included and then validate through it, and getters read
 * the current text back. PrepareField and ThrowSpecialFieldUsage make the address and tax-identity
 * slots depend on EligibleFor1099.
 */
namespace QbXml.Transactions
{
    using System.Data.RSSBus.QuickBooks;

    internal sealed partial class VendorEntry : QueryRequestBase
    {
        /// <summary>
        /// Combines SeparateContact, Salutation, FirstName, MiddleInitial and LastName. It has no
        /// Fields slot and is reached through index -1 in ThrowInvalidFieldIndex and GetFieldName.
        /// </summary>
        internal NameComposite CustomerNameField;
        internal TextField ListId;
        internal TextField TimeCreated;
        internal TextField TimeModified;
        internal TextField EditSequence;
        internal TextField VendorName;
        internal BooleanField IsActive;
        internal TextField CompanyName;
        internal TextField Salutation;
        internal TextField FirstName;
        internal TextField MiddleInitial;
        internal TextField LastName;
        internal AddressBlock VendorAddress;
        internal TextField Phone;
        internal TextField AltPhone;
        internal TextField Fax;
        internal TextField Email;
        internal TextField SeparateContact;
        internal TextField AltContactName;
        internal TextField NameOnCheck;
        internal TextField AccountNumber;
        internal TextField Notes;
        internal ListReferenceField VendorType;
        internal ListReferenceField Terms;
        internal DollarAmount CreditLimit;
        internal TaxIdentityField TaxIdentity;
        internal BooleanField EligibleFor1099;
        internal DollarAmount Balance;
        internal DollarAmount OpeningBalance;
        internal DateField OpeningBalanceDate;
        internal ListReferenceField BillingRate;
        internal TextField ExternalGuid;
        internal TextField SalesTaxCountry;
        internal ListReferenceField PrefillAccount;
        internal ListReferenceField Currency;

        internal override string ObjectName()
        {
            string str = "Vendor";
            return str;
        }

        /// <summary>
        /// Rebuilds every field at its default, discarding any earlier values. The trailing numbers
        /// on text fields are character caps, for example 41 for VendorName, 5 for MiddleInitial
        /// and 99 for Email.
        /// </summary>
        protected internal override void ClearState()
        {
            this.Fields = new DataField[34];
            this.FieldCount = 34;
            this.ListId = new TextField(this, "", "Id", "ListID", 2, 0, 2);
            this.TimeCreated = new TextField(this, "", "TimeCreated", "TimeCreated", 2, 2, 0);
            this.TimeModified = new TextField(this, "", "TimeModified", "TimeModified", 2, 2, 0);
            this.EditSequence = new TextField(this, "", "EditSequence", "EditSequence", 2, 0, 2, 16);
            this.VendorName = new TextField(this, "", "VendorName", "Name", 0, 1, 2, 41);
            this.IsActive = new BooleanField(this, true, "IsActive", "IsActive", 1, 1, 2);
            this.CompanyName = new TextField(this, "", "CompanyName", "CompanyName", 1, 1, 2, 41);
            this.Salutation = new TextField(this, "", "Salutation", "Salutation", 1, 1, 2, 15);
            this.FirstName = new TextField(this, "", "FirstName", "FirstName", 1, 1, 2, 25);
            this.MiddleInitial = new TextField(this, "", "MiddleInitial", "MiddleName", 1, 1, 2, 5);
            this.LastName = new TextField(this, "", "LastName", "LastName", 1, 1, 2, 25);
            this.VendorAddress = new AddressBlock(this, "", "Address", "VendorAddress", 3, 1, 2);
            this.Phone = new TextField(this, "", "Phone", "Phone", 1, 1, 2, 21);
            this.AltPhone = new TextField(this, "", "AltPhone", "AltPhone", 1, 1, 2, 21);
            this.Fax = new TextField(this, "", "Fax", "Fax", 1, 1, 2, 21);
            this.Email = new TextField(this, "", "Email", "Email", 1, 1, 2, 99);
            this.SeparateContact = new TextField(this, "", "SeparateContact", "Contact", 1, 1, 2, 41);
            this.AltContactName = new TextField(this, "", "AltContactName", "AltContact", 1, 1, 2, 41);
            this.NameOnCheck = new TextField(this, "", "NameOnCheck", "NameOnCheck", 1, 1, 2, 41);
            this.AccountNumber = new TextField(this, "", "AccountNumber", "AccountNumber", 1, 1, 2, 99);
            this.VendorType = new ListReferenceField(this, "", "VendorType", "VendorTypeRef", 1, 1, 2);
            this.Terms = new ListReferenceField(this, "", "Terms", "TermsRef", 1, 1, 2);
            this.CreditLimit = new DollarAmount(this, "", "CreditLimit", "CreditLimit", 1, 1, 2);
            // VendorAddress and TaxIdentity are the only fields built with 3 in this argument
            // position. They sit in slots 11 and 24, the two cases ThrowSpecialFieldUsage handles.
            this.TaxIdentity = new TaxIdentityField(this, "", "TaxIdentity", "VendorTaxIdent", 3, 1, 2);
            this.EligibleFor1099 = new BooleanField(this, false, "EligibleFor1099", "IsVendorEligibleFor1099", 1, 1, 2);
            this.Balance = new DollarAmount(this, "", "Balance", "Balance", 2, 2, 2);
            this.OpeningBalance = new DollarAmount(this, "", "OpeningBalance", "OpenBalance", 1, 2, 2);
            this.OpeningBalanceDate = new DateField(this, "", "OpeningBalanceDate", "OpenBalanceDate", 1, 2, 2);
            this.Notes = new TextField(this, "", "Notes", "Notes", 1, 1, 2);
            // Must come after the five field constructions it takes. Placed earlier, it would hold
            // the previous instances, or null on the first call, instead of the new ones.
            this.CustomerNameField = new NameComposite(this.SeparateContact, this.Salutation, this.FirstName, this.MiddleInitial, this.LastName);
            this.BillingRate = new ListReferenceField(this, "", "BillingRate", "BillingRateRef", 1, 1, 2);
            this.ExternalGuid = new TextField(this, "", "ExternalGUID", "ExternalGUID", 1, 1, 2);
            this.SalesTaxCountry = new TextField(this, "", "SalesTaxCountry", "SalesTaxCountry", 1, 1, 2);
            this.PrefillAccount = new ListReferenceField(this, "", "PrefillAccount", "PrefillAccountRef", 1, 1, 2);
            this.Currency = new ListReferenceField(this, "", "Currency", "CurrencyRef", 1, 1, 2);
            // BillingRate and SalesTaxCountry require 6.0; ExternalGuid, PrefillAccount and
            // Currency require 8.0.
            this.BillingRate.SetRequiredVersion("6.0");
            this.SalesTaxCountry.SetRequiredVersion("6.0");
            this.ExternalGuid.SetRequiredVersion("8.0");
            this.PrefillAccount.SetRequiredVersion("8.0");
            this.Currency.SetRequiredVersion("8.0");
            this.IsActive.SetExtraVersion("3.0");
            this.VendorType.SetExtraVersion("3.0");
            this.Terms.SetExtraVersion("3.0");
            this.CreditLimit.SetExtraVersion("3.0");
            this.TaxIdentity.SetExtraVersion("3.0");
            this.EligibleFor1099.SetExtraVersion("3.0");
            // The 1099 flag gets a second tag for the Canadian form.
            this.EligibleFor1099.SetCanadianTag("IsVendorEligibleForT4A");
            this.Notes.MarkOfflineOnly();
            this.SeparateContact.MarkOfflineOnly();
            this.AltContactName.MarkOfflineOnly();
            this.IsActive.MarkOfflineOnly();
            this.VendorType.MarkOfflineOnly();
            this.CreditLimit.MarkOfflineOnly();
            this.BillingRate.MarkOfflineOnly();
            this.ExternalGuid.MarkOfflineOnly();
            this.SalesTaxCountry.MarkOfflineOnly();
            this.PrefillAccount.MarkOfflineOnly();
            this.Currency.MarkOfflineOnly();
            // Every slot from 0 to 33 is filled. Notes is assigned last but belongs at slot 20,
            // between AccountNumber and VendorType.
            this.Fields[0] = this.ListId;
            this.Fields[1] = this.TimeCreated;
            this.Fields[2] = this.TimeModified;
            this.Fields[3] = this.EditSequence;
            this.Fields[4] = this.VendorName;
            this.Fields[5] = this.IsActive;
            this.Fields[6] = this.CompanyName;
            this.Fields[7] = this.Salutation;
            this.Fields[8] = this.FirstName;
            this.Fields[9] = this.MiddleInitial;
            this.Fields[10] = this.LastName;
            this.Fields[11] = this.VendorAddress;
            this.Fields[12] = this.Phone;
            this.Fields[13] = this.AltPhone;
            this.Fields[14] = this.Fax;
            this.Fields[15] = this.Email;
            this.Fields[16] = this.SeparateContact;
            this.Fields[17] = this.AltContactName;
            this.Fields[18] = this.NameOnCheck;
            this.Fields[19] = this.AccountNumber;
            this.Fields[21] = this.VendorType;
            this.Fields[22] = this.Terms;
            this.Fields[23] = this.CreditLimit;
            this.Fields[24] = this.TaxIdentity;
            this.Fields[25] = this.EligibleFor1099;
            this.Fields[26] = this.Balance;
            this.Fields[27] = this.OpeningBalance;
            this.Fields[28] = this.OpeningBalanceDate;
            this.Fields[20] = this.Notes;
            this.Fields[29] = this.BillingRate;
            this.Fields[30] = this.ExternalGuid;
            this.Fields[31] = this.SalesTaxCountry;
            this.Fields[32] = this.PrefillAccount;
            this.Fields[33] = this.Currency;
        }

        public VendorEntry(object listener, object connection) : base(connection)
        {
            // Any other listener type is ignored. ClearState runs after the listener is stored.
            if (listener is VendorHost)
            {
                this.Listener = (VendorHost) listener;
            }
            this.ClearState();
        }

        public string QueryDataExt()
        {
            string str = this.ListId.OwnerLacksValue();
            return str;
        }

        public string GetXPathText()
        {
            string str = this.VendorName.OwnerLacksValue();
            return str;
        }

        /// <summary>
        /// Returns IsActive's bool value.
        /// </summary>
        public bool GetXChildCount()
        {
            bool flag = this.IsActive.OwnerLacksValue();
            return flag;
        }

        public string GetXElement()
        {
            string str = this.CompanyName.OwnerLacksValue();
            return str;
        }

        /// <summary>
        /// Reads the name assembled by the composite rather than a single field.
        /// </summary>
        public string GetXText()
        {
            string str = this.CustomerNameField.GetFullName();
            return str;
        }

        public string ResetMessageSetId()
        {
            string str = this.AltContactName.OwnerLacksValue();
            return str;
        }

        public string GetNameOnCheck()
        {
            string str = this.NameOnCheck.OwnerLacksValue();
            return str;
        }

        /// <summary>
        /// Returns the address block's text through GetPresence.
        /// </summary>
        public string GetCompanyFileName()
        {
            string str = this.VendorAddress.GetPresence();
            return str;
        }

        public string GetDllVersion()
        {
            string str = this.Phone.OwnerLacksValue();
            return str;
        }

        public string GetSupportedVersions()
        {
            string str = this.AltPhone.OwnerLacksValue();
            return str;
        }

        public string EstablishSession()
        {
            string str = this.Fax.OwnerLacksValue();
            return str;
        }

        public string CloseSession()
        {
            string str = this.Email.OwnerLacksValue();
            return str;
        }

        public string GetBalance()
        {
            string str = this.Balance.OwnerLacksValue();
            return str;
        }

        public string GetTaxIdentity()
        {
            string str = this.TaxIdentity.OwnerLacksValue();
            return str;
        }

        public bool GetEligibleFor1099()
        {
            bool flag = this.EligibleFor1099.OwnerLacksValue();
            return flag;
        }

        public string GetAccountNumber()
        {
            string str = this.AccountNumber.OwnerLacksValue();
            return str;
        }

        public string GetCreditLimit()
        {
            string str = this.CreditLimit.OwnerLacksValue();
            return str;
        }

        public string GetVendorTypeName()
        {
            string str = this.VendorType.GetOrdinal();
            return str;
        }

        public string GetVendorTypeId()
        {
            string str = this.VendorType.OwnerLacksValue();
            return str;
        }

        public string GetTermsName()
        {
            string str = this.Terms.GetOrdinal();
            return str;
        }

        public string GetTermsId()
        {
            string str = this.Terms.OwnerLacksValue();
            return str;
        }

        public string GetNotes()
        {
            string str = this.Notes.OwnerLacksValue();
            return str;
        }

        /// <summary>
        /// SetValueAndMark marks the field before SetValue2 runs. When the length check applies, a
        /// name over 41 characters leaves the field marked, holding the first 41 characters, and
        /// throws 0x65.
        /// </summary>
        public void SetVendorName(string value)
        {
            this.VendorName.SetValueAndMark(value);
        }

        public void SetIsActive(bool value)
        {
            this.IsActive.AssignValue(value);
        }

        public void SetCompanyName(string value)
        {
            this.CompanyName.SetValueAndMark(value);
        }

        /// <summary>
        /// Goes through the composite rather than any one of its five fields.
        /// </summary>
        public void SetContactName(string value)
        {
            this.CustomerNameField.SetFromTextMarked(value);
        }

        public void SetAltContactName(string value)
        {
            this.AltContactName.SetValueAndMark(value);
        }

        public void SetNameOnCheck(string value)
        {
            this.NameOnCheck.SetValueAndMark(value);
        }

        public void SetAddress(string value)
        {
            this.VendorAddress.ApplyAddressText(value);
        }

        public void SetPhone(string value)
        {
            this.Phone.SetValueAndMark(value);
        }

        public void SetAltPhone(string value)
        {
            this.AltPhone.SetValueAndMark(value);
        }

        public void SetFax(string value)
        {
            this.Fax.SetValueAndMark(value);
        }

        public void SetEmail(string value)
        {
            this.Email.SetValueAndMark(value);
        }

        /// <summary>
        /// TaxIdentityField checks the layout, so a malformed identifier throws 0x66 after the
        /// field has already been marked.
        /// </summary>
        public void SetTaxIdentity(string value)
        {
            this.TaxIdentity.SetValueAndMark(value);
        }

        public void SetEligibleFor1099(bool value)
        {
            this.EligibleFor1099.AssignValue(value);
        }

        public void SetAccountNumber(string value)
        {
            this.AccountNumber.SetValueAndMark(value);
        }

        /// <summary>
        /// Parsing the amount text is left to the DollarAmount field.
        /// </summary>
        public void SetCreditLimit(string value)
        {
            this.CreditLimit.ParseAmount(value);
        }

        public void SetVendorTypeById(string value)
        {
            this.VendorType.SetFullName(value);
        }

        public void SetVendorTypeByName(string value)
        {
            this.VendorType.SetXmlTag(value);
        }

        public void SetTermsById(string value)
        {
            this.Terms.SetFullName(value);
        }

        public void SetTermsByName(string value)
        {
            this.Terms.SetXmlTag(value);
        }

        public void SetNotes(string value)
        {
            this.Notes.SetValueAndMark(value);
        }

        /// <summary>
        /// Runs the same check whatever field is named. Status 109 is thrown when EligibleFor1099
        /// reports true through OwnerLacksValue, the vendor address is incomplete, and the
        /// connection is at 7.9 or above.
        /// </summary>
        protected internal override void PrepareField(int field)
        {
            if (this.EligibleFor1099.OwnerLacksValue() && !this.VendorAddress.IsCompleteAddress() && ((QbConnection)this).IsVersionAtLeast("7.9"))
            {
                throw new QbStatusException(109);
            }
        }

        /// <summary>
        /// Returns 0 for the address slot (11) when EligibleFor1099 reports true, and 1 otherwise.
        /// The tax-identity slot (24) gives 0 only when that is true and IsDebugTrace is also true.
        /// Any other slot is internal error 904.
        /// </summary>
        protected internal override int ThrowSpecialFieldUsage(int field, int mode)
        {
            int num;
            int num2 = field;
            switch (num2)
            {
                case 11:
                    num = this.EligibleFor1099.OwnerLacksValue() ? 0 : 1;
                    break;

                case 24:
                    num = (this.EligibleFor1099.OwnerLacksValue() && this.IsDebugTrace()) ? 0 : 1;
                    break;

                default:
                    throw new QbStatusException(904, "Internal error: Unknown usage for field " + field);
            }
            return num;
        }

        /// <summary>
        /// Only the pseudo-index -1 is accepted; it passes mode to the contact name composite. Any
        /// other index throws 902.
        /// </summary>
        protected internal override void ThrowInvalidFieldIndex(int field, int mode)
        {
            if (field == -1)
            {
                this.CustomerNameField.SetOverrideLevelWithFirst(mode);
            }
            else
            {
                throw new QbStatusException(902, "Invalid field index " + field);
            }
        }

        /// <summary>
        /// Names only the pseudo-field -1; every real slot is reported as "Unknown" here.
        /// </summary>
        protected internal override string GetFieldName(int field)
        {
            string str;
            if (field == -1)
            {
                str = "ContactName";
            }
            else
            {
                str = "Unknown";
            }
            return str;
        }
    }
}
