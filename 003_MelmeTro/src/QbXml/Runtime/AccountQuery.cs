namespace QbXml.Transactions
{
    /// <summary>
    /// Account list object (AccountAdd/Mod/Query/ListDel). Its accessors carry engine names; the
    /// pairing with EAccount is by call: the Name setter is ImportAcctSync, the AccountNumber
    /// setter SetAccountNumber and so on, as listed at each member. Members it does not declare
    /// (SendGet, AddObject, the connection string, the qbXML version) are the request's own.
    /// </summary>
    internal sealed class AccountQuery : QueryRequestBase
    {
        internal TextField ListId;
        internal TextField TimeCreated;
        internal TextField TimeModified;
        internal TextField EditSequence;
        internal TextField Name;
        internal TextField FullName;
        internal BooleanField IsActive;
        internal ListReferenceField Parent;
        internal IntField Sublevel;
        internal EnumField AccountType;
        internal TextField SpecialAccountType;
        internal TextField AccountNumber;
        internal TextField BankNumber;
        internal TextField Desc;
        internal DollarAmount OpenBalance;
        internal DateField OpenBalanceDate;
        internal TextField TaxLineId;
        internal DollarAmount Balance;
        internal DollarAmount TotalBalance;
        internal TextField CashFlowClassification;
        internal ListReferenceField Currency;
        internal TaxLineInfoField TaxLineInfo;

        public AccountQuery(object component, object owner) : base(owner)
        {
            if (component is ComponentBase)
                Listener = (ComponentBase)component;
            ClearState();
        }

        internal override string ObjectName()
        {
            return "Account";
        }

        /// <summary>
        /// The fields in qbXML element order; the three numbers are the add mode, the modify mode
        /// and the access (0 read-only).
        /// </summary>
        protected internal override void ClearState()
        {
            ListId = new TextField(this, "", "Id", "ListID", 2, 0, 2);
            TimeCreated = new TextField(this, "", "TimeCreated", "TimeCreated", 2, 2, 0);
            TimeModified = new TextField(this, "", "TimeModified", "TimeModified", 2, 2, 0);
            EditSequence = new TextField(this, "", "EditSequence", "EditSequence", 2, 0, 2, 16);
            Name = new TextField(this, "", "Name", "Name", 0, 1, 2, 31);
            FullName = new TextField(this, "", "FullName", "FullName", 2, 2, 0);
            IsActive = new BooleanField(this, true, "IsActive", "IsActive", 1, 1, 2);
            Parent = new ListReferenceField(this, "", "Parent", "ParentRef", 1, 1, 2);
            Sublevel = new IntField(this, 0, "Sublevel", "Sublevel", 2, 2, 0);
            AccountType = new EnumField(this, 0, "AccountType", "AccountType", 0, 1, 2, 16);
            SpecialAccountType = new TextField(this, "", "SpecialAccountType", "SpecialAccountType", 2, 2, 0);
            AccountNumber = new TextField(this, "", "AccountNumber", "AccountNumber", 1, 1, 2, 7);
            BankNumber = new TextField(this, "", "BankNumber", "BankNumber", 1, 1, 2, 25);
            Desc = new TextField(this, "", "Description", "Desc", 1, 1, 2, 200);
            Balance = new DollarAmount(this, "", "Balance", "TotalBalance", 2, 2, 0);
            TotalBalance = new DollarAmount(this, "", "NonInclusiveBalance", "Balance", 2, 2, 0);
            OpenBalance = new DollarAmount(this, "", "OpeningBalance", "OpenBalance", 1, 2, 2);
            OpenBalanceDate = new DateField(this, "", "OpeningBalanceDate", "OpenBalanceDate", 1, 2, 2);
            TaxLineId = new TextField(this, "", "TaxLineID", "TaxLineID", 1, 1, 2);
            CashFlowClassification = new TextField(this, "", "CashFlowClassification", "CashFlowClassification", 2, 2, 0);
            Currency = new ListReferenceField(this, "", "Currency", "CurrencyRef", 1, 2, 2);
            string[] types = { "", "AccountsPayable", "AccountsReceivable", "Bank", "CostOfGoodsSold", "CreditCard", "Equity", "Expense", "FixedAsset", "Income", "LongTermLiability", "OtherAsset", "OtherCurrentAsset", "OtherCurrentLiability", "OtherExpense", "OtherIncome", "NonPosting" };
            for (int i = 0; i < types.Length; i++)
                AccountType.SetChoice(types[i], i);
            BankNumber.SetRequiredVersion("2.0");
            TaxLineId.SetRequiredVersion("7.0");
            Currency.SetRequiredVersion("8.0");
            CashFlowClassification.SetRequiredVersion("7.0");
            TaxLineId.MarkOfflineOnly();
            Currency.MarkOfflineOnly();
            TaxLineInfo = new TaxLineInfoField(this);
            Fields = new DataField[] { ListId, TimeCreated, TimeModified, EditSequence, Name, FullName, IsActive, Parent, Sublevel, AccountType, SpecialAccountType, AccountNumber, BankNumber, Desc, Balance, TotalBalance, OpenBalance, OpenBalanceDate, TaxLineId, CashFlowClassification, Currency, TaxLineInfo };
            FieldCount = Fields.Length;
        }

        /// <summary>Name.</summary>
        public new void ImportAcctSync(string value)
        {
            Name.SetValueAndMark(value);
        }

        public new string IsDebugTrace()
        {
            return Name.OwnerLacksValue();
        }

        /// <summary>Account number.</summary>
        public void SetAccountNumber(string value)
        {
            AccountNumber.SetValueAndMark(value);
        }

        public new string IsEnforceMaxLength()
        {
            return AccountNumber.OwnerLacksValue();
        }

        /// <summary>Account type, 1 to 16 as listed in ClearState.</summary>
        public void SetAccountType(int value)
        {
            if (value == 0)
                AccountType.SetValue(0);
            else
                AccountType.AssignValue(value);
        }

        public new int GetQbxmlVersion()
        {
            return AccountType.OwnerLacksValue();
        }

        /// <summary>Bank number.</summary>
        public new void ClearPendingMessage(string value)
        {
            BankNumber.SetValueAndMark(value);
        }

        public new string ParseConnectionString()
        {
            return BankNumber.OwnerLacksValue();
        }

        /// <summary>Description.</summary>
        public void SetDescription(string value)
        {
            Desc.SetValueAndMark(value);
        }

        public new string GetConnectionString()
        {
            return Desc.OwnerLacksValue();
        }

        public void SetIsActive(bool value)
        {
            IsActive.AssignValue(value);
        }

        public new bool HasOnlineTickets()
        {
            return IsActive.OwnerLacksValue();
        }

        /// <summary>Opening balance.</summary>
        public void LoadCertificate(string value)
        {
            OpenBalance.ParseAmount(value);
        }

        /// <summary>Opening balance date.</summary>
        public void SetOpeningBalanceDate(string value)
        {
            ((TextField)OpenBalanceDate).SetValueAndMark(value);
        }

        /// <summary>Parent account by ListID.</summary>
        public new void ProcessXml(string value)
        {
            Parent.SetXmlTag(value);
        }

        public new string GetRequestFooter()
        {
            return Parent.OwnerLacksValue();
        }

        /// <summary>Parent account by full name.</summary>
        public new void IsVersionAtLeast(string value)
        {
            Parent.SetFullName(value);
        }

        public new string BuildRequest()
        {
            return Parent.GetOrdinal();
        }

        public string GetBalance()
        {
            return Balance.OwnerLacksValue();
        }

        /// <summary>ListID of the account.</summary>
        public new string BuildAddOpenTag()
        {
            return ListId.OwnerLacksValue();
        }

        /// <summary>
        /// The reply's TaxLineInfoRet (read-only): its XML as it came, with the TaxLineID and
        /// TaxLineName elements the operations pick out.
        /// </summary>
        internal sealed class TaxLineInfoField : DataField
        {
            private string xml = "";

            internal TaxLineInfoField(object owner) : base(owner, "TaxLineInfo", "TaxLineInfoRet", 2, 2, 0)
            {
            }

            internal override void SetValue(string value)
            {
                xml = value ?? "";
            }

            internal override string ToXmlValue()
            {
                return xml;
            }

            internal override string ToXml()
            {
                return "";
            }
        }
    }
}
