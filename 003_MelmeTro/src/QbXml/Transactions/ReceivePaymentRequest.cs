/*
 * Models a receive-payment transaction and its add and modify requests. ClearState builds twenty
 * fields, places them in fixed Fields slots and sets AutoApplyMode to 2; the constructor calls it,
 * so every instance starts from that state. Public getters and setters forward to single fields,
 * and GetSessionParameter routes credit card property names to CreditCardTxnInfo. AutoApplyMode,
 * changed only through SetAutoApply, decides what the AutoApplyPart field writes. BuildFieldsXml
 * and ThrowUpdateNotSupported check add and modify requests before the base class builds any XML.
 */
using System;

namespace QbXml.Transactions
{
    internal sealed class ReceivePaymentRequest : TransactionQuery
    {
        // Properties
        internal TextField TxnId;
        internal IntField TxnNumber;
        internal TextField TimeCreated;
        internal TextField TimeModified;
        internal TextField EditSequence;
        internal ListReferenceField Customer;
        internal ListReferenceField ArAccount;
        internal DateField TransactionDate;
        internal TextField RefNumber;
        internal DollarAmount Amount;
        internal ListReferenceField PaymentMethod;
        internal TextField Memo;
        internal ListReferenceField DepositToAccount;
        internal DollarAmount UnusedPayment;
        internal DollarAmount UnusedCredits;
        internal AutoApplyPart AutoApplyPart;
        internal NumericListField AppliedToTxns;
        internal CreditCardTransaction CreditCardTxnInfo;
        internal ListReferenceField Currency;
        /// <summary>
        /// SetAutoApply keeps this within 0 to 3, and ClearState resets it to 2.
        /// AutoApplyPart.ToXml turns 1 into IsAutoApply 0 and 2 into 1, treats 3 as a custom apply
        /// that needs AppliedToTxns, and rejects 0.
        /// </summary>
        internal int AutoApplyMode;

        internal override string ObjectName()
        {
            string result = "ReceivePayment";
            return result;
        }

        internal override int GetPrimaryLinkIndex()
        {
            int result = -1;
            return result;
        }

        internal override int GetSecondaryLinkIndex()
        {
            int result = -1;
            return result;
        }

        protected internal override void ClearState()
        {
            // Each of the twenty slots below is filled exactly once. A field's position is its
            // slot number, not the order of the assignments.
            Fields = new DataField[20];
            FieldCount = 20;
            TxnId = new TextField(this, "", "Id", "TxnID", 2, 0, 0);
            TxnNumber = new IntField(this, 0, "TransactionNumber", "TxnNumber", 2, 2, 0);
            RefNumber = new TextField(this, "", "RefNumber", "RefNumber", 1, 1, 2, 20);
            TransactionDate = new DateField(this, "", "TransactionDate", "TxnDate", 1, 1, 2);
            TimeCreated = new TextField(this, "", "TimeCreated", "TimeCreated", 2, 2, 0);
            TimeModified = new TextField(this, "", "TimeModified", "TimeModified", 2, 2, 0);
            EditSequence = new TextField(this, "", "EditSequence", "EditSequence", 2, 0, 0, 16);
            Customer = new ListReferenceField(this, "", "Customer", "CustomerRef", 0, 1, 2);
            ArAccount = new ListReferenceField(this, "", "ARAccount", "ARAccountRef", 1, 1, 2);
            PaymentMethod = new ListReferenceField(this, "", "PaymentMethod", "PaymentMethodRef", 1, 1, 2);
            Memo = new TextField(this, "", "Memo", "Memo", 1, 1, 2, 4095);
            DepositToAccount = new ListReferenceField(this, "", "DepositToAccount", "DepositToAccountRef", 1, 1, 2);
            Amount = new DollarAmount(this, "", "Amount", "TotalAmount", 1, 1, 2);
            UnusedPayment = new DollarAmount(this, "", "UnusedPayment", "UnusedPayment", 2, 2, 0);
            UnusedCredits = new DollarAmount(this, "", "UnusedCredits", "UnusedCredits", 2, 2, 0);
            CreditCardTxnInfo = new CreditCardTransaction(this, "CreditCardTxnInfo", "CreditCardTxnInfo", 1, 2, 2);
            AppliedToTxns = new NumericListField(this, "AppliedToTxn", "AppliedToTxnAdd", "AppliedToTxnRet", "AppliedToTxnMod", 1, 1, 2);
            Currency = new ListReferenceField(this, "", "Currency", "CurrencyRef", 2, 2, 0);
            ExchangeRate = new NumericTextField(this, "", "ExchangeRate", "ExchangeRate", 1, 1, 2);
            // CreditCardTxnInfo needs version 4.1, is offline only and carries the EXCLUDE
            // Canadian tag; Currency and ExchangeRate need version 8.0.
            CreditCardTxnInfo.SetRequiredVersion("4.1");
            CreditCardTxnInfo.MarkOfflineOnly();
            CreditCardTxnInfo.SetCanadianTag("EXCLUDE");
            // AutoApplyPart is built with this instance because it reads AutoApplyMode and
            // AppliedToTxns when it writes XML.
            AutoApplyPart = new AutoApplyPart(this);
            Currency.SetRequiredVersion("8.0");
            Currency.MarkOfflineOnly();
            ExchangeRate.SetRequiredVersion("8.0");
            // The default of 2 means IsAutoApply 1 unless SetAutoApply changes it.
            AutoApplyMode = 2;
            Fields[0] = TxnId;
            Fields[1] = TimeCreated;
            Fields[2] = TimeModified;
            Fields[3] = EditSequence;
            Fields[4] = TxnNumber;
            Fields[8] = RefNumber;
            Fields[7] = TransactionDate;
            Fields[9] = Amount;
            Fields[10] = Currency;
            Fields[15] = UnusedPayment;
            Fields[16] = UnusedCredits;
            Fields[14] = DepositToAccount;
            Fields[6] = ArAccount;
            Fields[12] = PaymentMethod;
            Fields[5] = Customer;
            Fields[11] = ExchangeRate;
            Fields[13] = Memo;
            Fields[18] = AutoApplyPart;
            Fields[19] = AppliedToTxns;
            Fields[17] = CreditCardTxnInfo;
        }

        // Constructor
        public ReceivePaymentRequest(object listener, object owner) : base(owner)
        {
            // Only a ReceivePaymentBase2 listener is attached; listeners of other types are
            // ignored.
            bool flag = listener is ReceivePaymentBase2;
            if (flag)
            {
                Listener = (ReceivePaymentBase2)listener;
            }
            // ClearState creates every field, so no field is usable before this call.
            ClearState();
        }

        // Methods
        public int QueryDataExt()
        {
            // Returns AutoApplyMode, which BuildFieldsXml checks for mode 0.
            int result = AutoApplyMode;
            return result;
        }

        /// <summary>
        /// Values 0 to 3 are stored. Any other value throws status 104 and leaves the current mode
        /// in place. Setting 0 is accepted here and is checked later, when an add is built.
        /// </summary>
        public void SetAutoApply(int mode)
        {
            int num = mode;
            switch (num)
            {
                case 0:
                case 1:
                case 2:
                case 3:
                    AutoApplyMode = mode;
                    return;
            }
            throw new QbStatusException(104, "Bad value for enumerated field AutoApply.");
        }

        public string GetXPathText()
        {
            // Each getter below returns one field's value through OwnerLacksValue, GetOrdinal or
            // ToXmlValue. For a list reference such as Customer, GetXText reads it with GetOrdinal
            // and ResetMessageSetId with OwnerLacksValue.
            string result = TxnId.OwnerLacksValue();
            return result;
        }

        public string GetXChildCount()
        {
            string result = RefNumber.OwnerLacksValue();
            return result;
        }

        public string GetXElement()
        {
            string result = TransactionDate.ToXmlValue();
            return result;
        }

        public string GetXText()
        {
            string result = Customer.GetOrdinal();
            return result;
        }

        public string ResetMessageSetId()
        {
            string result = Customer.OwnerLacksValue();
            return result;
        }

        public string GetArAccountName()
        {
            string result = ArAccount.GetOrdinal();
            return result;
        }

        public string GetCompanyFileName()
        {
            string result = ArAccount.OwnerLacksValue();
            return result;
        }

        public string GetDllVersion()
        {
            string result = Memo.OwnerLacksValue();
            return result;
        }

        public string GetSupportedVersions()
        {
            string result = Amount.OwnerLacksValue();
            return result;
        }

        public string EstablishSession()
        {
            string result = DepositToAccount.GetOrdinal();
            return result;
        }

        public string CloseSession()
        {
            string result = DepositToAccount.OwnerLacksValue();
            return result;
        }

        public string GetPaymentMethodName()
        {
            string result = PaymentMethod.GetOrdinal();
            return result;
        }

        public string GetPaymentMethodId()
        {
            string result = PaymentMethod.OwnerLacksValue();
            return result;
        }

        public string GetUnusedPayment()
        {
            string result = UnusedPayment.OwnerLacksValue();
            return result;
        }

        public string GetCreditCardTxnInfoVersion()
        {
            string result = CreditCardTxnInfo.ToXmlValue();
            return result;
        }

        public ConnectionList GetAppliedToTxns()
        {
            // Returns the list held by AppliedToTxns. BuildFieldsXml counts it to decide whether
            // an add without auto-apply names any transactions.
            ConnectionList result = AppliedToTxns.GetOwner();
            return result;
        }

        public void SetRefNumber(string value)
        {
            RefNumber.SetValue2(value);
        }

        public void SetTransactionDate(string value)
        {
            TransactionDate.SetValue2(value);
        }

        /// <summary>
        /// Each list reference has two setters on the same field: the Id one calls SetFullName and
        /// the Name one calls SetXmlTag.
        /// </summary>
        public void SetCustomerId(string value)
        {
            Customer.SetFullName(value);
        }

        public void SetCustomerName(string value)
        {
            Customer.SetXmlTag(value);
        }

        public void SetArAccountId(string value)
        {
            ArAccount.SetFullName(value);
        }

        public void SetArAccountName(string value)
        {
            ArAccount.SetXmlTag(value);
        }

        public void SetMemo(string value)
        {
            Memo.SetValueAndMark(value);
        }

        /// <summary>
        /// The amount arrives as text and is handed to ParseAmount.
        /// </summary>
        public void SetAmount(string value)
        {
            Amount.ParseAmount(value);
        }

        public void SetDepositAccountId(string value)
        {
            DepositToAccount.SetFullName(value);
        }

        public void SetDepositAccountName(string value)
        {
            DepositToAccount.SetXmlTag(value);
        }

        public void SetPaymentMethodId(string value)
        {
            PaymentMethod.SetFullName(value);
        }

        public void SetPaymentMethodName(string value)
        {
            PaymentMethod.SetXmlTag(value);
        }

        public void SetCreditCardTxnInfo(string value)
        {
            CreditCardTxnInfo.SetXmlTag(value);
        }

        /// <summary>
        /// Handles three property name forms before falling back to the base class: the whole
        /// CreditCardTxnInfo aggregate, its input fields and its result fields. Reads return the
        /// value, and handled writes return an empty string.
        /// </summary>
        protected internal override string GetSessionParameter(ConfigSource property)
        {
            // "CreditCardTxnInfo" and "CCAggregate" name the same property. A write replaces the
            // aggregate through SetXmlTag, and a read returns its ToXmlValue text.
            bool flag = property.NameEquals("CreditCardTxnInfo") || property.NameEquals("CCAggregate");
            string result;
            if (flag)
            {
                flag = property.IsRead();
                if (!flag)
                {
                    SetCreditCardTxnInfo(property.GetValue());
                }
                else
                {
                    result = GetCreditCardTxnInfoVersion();
                    return result;
                }
            }
            else
            {
                flag = property.GetName().StartsWith("CreditCardTxnInfo/CreditCardTxnInputInfo/");
                if (flag)
                {
                    flag = property.IsRead();
                    if (!flag)
                    {
                        // The prefix "CreditCardTxnInfo/CreditCardTxnInputInfo/" is 41 characters,
                        // so "CreditCardTxnInfo/CreditCardTxnInputInfo/CreditCardNumber" names the
                        // field "CreditCardNumber".
                        CreditCardTxnInfo.SetFieldValue(HttpText.Slice(property.GetName(), 41), property.GetValue());
                    }
                    else
                    {
                        result = CreditCardTxnInfo.GetFieldValue(HttpText.Slice(property.GetName(), 41));
                        return result;
                    }
                }
                else
                {
                    flag = property.GetName().StartsWith("CreditCardTxnInfo/CreditCardTxnResultInfo/");
                    if (flag)
                    {
                        flag = property.IsRead();
                        if (!flag)
                        {
                            // This prefix is 42 characters, one more than the input prefix,
                            // because "CreditCardTxnResultInfo" is one character longer than
                            // "CreditCardTxnInputInfo".
                            CreditCardTxnInfo.SetFieldValue(HttpText.Slice(property.GetName(), 42), property.GetValue());
                        }
                        else
                        {
                            result = CreditCardTxnInfo.GetFieldValue(HttpText.Slice(property.GetName(), 42));
                            return result;
                        }
                    }
                    else
                    {
                        result = base.GetSessionParameter(property);
                        return result;
                    }
                }
            }
            // Reached only after a handled write.
            result = "";
            return result;
        }

        protected internal override void OnResponseParsed(XmlTextCodec codec)
        {
            // AppliedToTxns parses its lines from the reply before the base class does its own
            // parsing.
            AppliedToTxns.ParseLines(codec);
            base.OnResponseParsed(codec);
        }

        protected internal override void ThrowUpdateNotSupported()
        {
            // Modifying needs version 6.0 or later; older versions throw status 752.
            bool flag = IsVersionSupported("6.0");
            if (flag)
            {
                return;
            }
            throw new QbStatusException(752, "QBXMLVersion must be 6.0 or higher to modify Received Payments.");
        }

        protected internal override string BuildFieldsXml(int mode)
        {
            // An add (mode 0) with AutoApplyMode 0 and an empty AppliedToTxns is rejected with
            // status 201 before any XML is built. Other modes skip this check.
            bool flag = mode == 0 && QueryDataExt() == 0 && GetAppliedToTxns().GetCount() == 0;
            if (flag)
            {
                throw new QbStatusException(201, "You must specify either the AutoApply property, or individual transactions in the ApplyTo array properties.");
            }
            string result = base.BuildFieldsXml(mode);
            return result;
        }
    }
}
