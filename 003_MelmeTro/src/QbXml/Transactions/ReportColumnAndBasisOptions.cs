/*
 * Defines small closed sets of report options, each held as static readonly instances that carry a
 * fixed text: columns to include, accounts to include, an as-of date choice and a report basis.
 * Each set's Parse maps a string back to one of its instances, ignoring case, and throws
 * ProviderException for null or unknown text. Each set's header lists the upper-cased texts joined
 * by ", ". IncludeColumn, IncludeAccounts and ReportBasis are XmlSection subclasses built with a
 * fixed section name plus their text. AsOfDate is a plain class whose chosen instance is held by
 * AsOfFilter, which writes that instance's text through WriteContent. Because IsEnabled tests
 * identity against a static instance, code that needs those checks to hold should use the static
 * instances or Parse results rather than new objects.
 */
using System;

namespace QbXml.Transactions
{
   /// <summary>
   /// Closed set of column choices; every instance is created below and hands the base class the
   /// fixed name "IncludeColumn" together with its own text as the value.
   /// </summary>
   internal sealed class IncludeColumn : XmlSection
    {

        /// <summary>
        /// C# runs static initializers in textual order, so these instances must stay above header,
        /// DEFAULT and anything else that reads them; moving header above them would make Account
        /// null while header is built and make type initialization fail.
        /// </summary>
        public static readonly IncludeColumn Account = new IncludeColumn("Account");
        public static readonly IncludeColumn Aging = new IncludeColumn("Aging");
        public static readonly IncludeColumn Amount = new IncludeColumn("Amount");
        public static readonly IncludeColumn AmountDifference = new IncludeColumn("AmountDifference");
        public static readonly IncludeColumn AverageCost = new IncludeColumn("AverageCost");
        public static readonly IncludeColumn BilledDate = new IncludeColumn("BilledDate");
        public static readonly IncludeColumn BillingStatus = new IncludeColumn("BillingStatus");
        public static readonly IncludeColumn CalculatedAmount = new IncludeColumn("CalculatedAmount");
        public static readonly IncludeColumn Class = new IncludeColumn("Class");
        public static readonly IncludeColumn ClearedStatus = new IncludeColumn("ClearedStatus");
        public static readonly IncludeColumn CostPrice = new IncludeColumn("CostPrice");
        public static readonly IncludeColumn Credit = new IncludeColumn("Credit");
        public static readonly IncludeColumn Date = new IncludeColumn("Date");
        public static readonly IncludeColumn Debit = new IncludeColumn("Debit");
        public static readonly IncludeColumn DeliveryDate = new IncludeColumn("DeliveryDate");
        public static readonly IncludeColumn DueDate = new IncludeColumn("DueDate");
        public static readonly IncludeColumn EstimateActive = new IncludeColumn("EstimateActive");
        /// <summary>
        /// The stored text may differ in case from the field name, as with FOB, MODIFIEDTIME and
        /// PONUMBER; Parse ignores case, so "fob" and "Fob" both return Fob, while GetText always
        /// returns the stored "FOB".
        /// </summary>
        public static readonly IncludeColumn Fob = new IncludeColumn("FOB");
        public static readonly IncludeColumn IncomeSubjectToTax = new IncludeColumn("IncomeSubjectToTax");
        public static readonly IncludeColumn Invoiced = new IncludeColumn("Invoiced");
        public static readonly IncludeColumn Item = new IncludeColumn("Item");
        public static readonly IncludeColumn ItemDesc = new IncludeColumn("ItemDesc");
        public static readonly IncludeColumn LastModifiedBy = new IncludeColumn("LastModifiedBy");
        public static readonly IncludeColumn LatestOrPriorState = new IncludeColumn("LatestOrPriorState");
        public static readonly IncludeColumn Memo = new IncludeColumn("Memo");
        public static readonly IncludeColumn ModifiedTime = new IncludeColumn("MODIFIEDTIME");
        public static readonly IncludeColumn Name = new IncludeColumn("Name");
        public static readonly IncludeColumn NameAccountNumber = new IncludeColumn("NameAccountNumber");
        public static readonly IncludeColumn NameAddress = new IncludeColumn("NameAddress");
        public static readonly IncludeColumn NameCity = new IncludeColumn("NameCity");
        public static readonly IncludeColumn NameContact = new IncludeColumn("NameContact");
        public static readonly IncludeColumn NameEmail = new IncludeColumn("NameEmail");
        public static readonly IncludeColumn NameFax = new IncludeColumn("NameFax");
        public static readonly IncludeColumn NamePhone = new IncludeColumn("NamePhone");
        public static readonly IncludeColumn NameState = new IncludeColumn("NameState");
        public static readonly IncludeColumn NameZip = new IncludeColumn("NameZip");
        public static readonly IncludeColumn OpenBalance = new IncludeColumn("OpenBalance");
        public static readonly IncludeColumn OriginalAmount = new IncludeColumn("OriginalAmount");
        public static readonly IncludeColumn PaidAmount = new IncludeColumn("PaidAmount");
        public static readonly IncludeColumn PaidStatus = new IncludeColumn("PaidStatus");
        public static readonly IncludeColumn PaidThroughDate = new IncludeColumn("PaidThroughDate");
        public static readonly IncludeColumn PaymentMethod = new IncludeColumn("PaymentMethod");
        public static readonly IncludeColumn PayrollItem = new IncludeColumn("PayrollItem");
        public static readonly IncludeColumn PoNumber = new IncludeColumn("PONUMBER");
        public static readonly IncludeColumn PrintStatus = new IncludeColumn("PrintStatus");
        public static readonly IncludeColumn ProgressAmount = new IncludeColumn("ProgressAmount");
        public static readonly IncludeColumn ProgressPercent = new IncludeColumn("ProgressPercent");
        public static readonly IncludeColumn Quantity = new IncludeColumn("Quantity");
        public static readonly IncludeColumn QuantityAvailable = new IncludeColumn("QuantityAvailable");
        public static readonly IncludeColumn QuantityOnHand = new IncludeColumn("QuantityOnHand");
        public static readonly IncludeColumn QuantityOnSalesOrder = new IncludeColumn("QuantityOnSalesOrder");
        public static readonly IncludeColumn ReceivedQuantity = new IncludeColumn("ReceivedQuantity");
        public static readonly IncludeColumn RefNumber = new IncludeColumn("RefNumber");
        public static readonly IncludeColumn RunningBalance = new IncludeColumn("RunningBalance");
        public static readonly IncludeColumn SalesRep = new IncludeColumn("SalesRep");
        public static readonly IncludeColumn SalesTaxCode = new IncludeColumn("SalesTaxCode");
        public static readonly IncludeColumn ShipDate = new IncludeColumn("ShipDate");
        public static readonly IncludeColumn ShipMethod = new IncludeColumn("ShipMethod");
        public static readonly IncludeColumn SourceName = new IncludeColumn("SourceName");
        public static readonly IncludeColumn SplitAccount = new IncludeColumn("SplitAccount");
        public static readonly IncludeColumn SsnOrTaxId = new IncludeColumn("SSNOrTaxID");
        public static readonly IncludeColumn TaxLine = new IncludeColumn("TaxLine");
        public static readonly IncludeColumn TaxTableVersion = new IncludeColumn("TaxTableVersion");
        public static readonly IncludeColumn Terms = new IncludeColumn("Terms");
        public static readonly IncludeColumn TxnId = new IncludeColumn("TxnID");
        public static readonly IncludeColumn TxnNumber = new IncludeColumn("TxnNumber");
        public static readonly IncludeColumn TxnType = new IncludeColumn("TxnType");
        public static readonly IncludeColumn UnitPrice = new IncludeColumn("UnitPrice");
        public static readonly IncludeColumn UserEdit = new IncludeColumn("UserEdit");
        public static readonly IncludeColumn ValueOnHand = new IncludeColumn("ValueOnHand");
        public static readonly IncludeColumn WageBase = new IncludeColumn("WageBase");
        public static readonly IncludeColumn WageBaseTips = new IncludeColumn("WageBaseTips");
        // The defaults that Info shows: no column asked for, so QuickBooks returns its own set.
        // They are not in header or Parse and never reach the request.
        public static readonly IncludeColumn All = new IncludeColumn("All");
        public static readonly IncludeColumn None = new IncludeColumn("None");
        /// <summary>
        /// DEFAULT is the None object itself, so an identity test against None also matches
        /// DEFAULT; it must stay below None or it would be initialized to null. Parse("None")
        /// throws rather than returning DEFAULT.
        /// </summary>
        public static readonly IncludeColumn DEFAULT = None;

        /// <summary>
        /// Built once during type initialization; the value starts "ACCOUNT, AGING, AMOUNT, ..."
        /// and ends "..., WAGEBASE, WAGEBASETIPS", and upper-casing leaves texts such as
        /// MODIFIEDTIME unchanged.
        /// </summary>
        private static readonly string header = Account.GetText().ToUpper() + ", " + Aging.GetText().ToUpper() + ", " + Amount.GetText().ToUpper() + ", " + AmountDifference.GetText().ToUpper() + ", " + AverageCost.GetText().ToUpper() + ", " + BilledDate.GetText().ToUpper() + ", " + BillingStatus.GetText().ToUpper() + ", " + CalculatedAmount.GetText().ToUpper() + ", " + Class.GetText().ToUpper() + ", " + ClearedStatus.GetText().ToUpper() + ", " + CostPrice.GetText().ToUpper() + ", " + Credit.GetText().ToUpper() + ", " + Date.GetText().ToUpper() + ", " + Debit.GetText().ToUpper() + ", " + DeliveryDate.GetText().ToUpper() + ", " + DueDate.GetText().ToUpper() + ", " + EstimateActive.GetText().ToUpper() + ", " + Fob.GetText().ToUpper() + ", " + IncomeSubjectToTax.GetText().ToUpper() + ", " + Invoiced.GetText().ToUpper() + ", " + Item.GetText().ToUpper() + ", " + ItemDesc.GetText().ToUpper() + ", " + LastModifiedBy.GetText().ToUpper() + ", " + LatestOrPriorState.GetText().ToUpper() + ", " + Memo.GetText().ToUpper() + ", " + ModifiedTime.GetText().ToUpper() + ", " + Name.GetText().ToUpper() + ", " + NameAccountNumber.GetText().ToUpper() + ", " + NameAddress.GetText().ToUpper() + ", " + NameCity.GetText().ToUpper() + ", " + NameContact.GetText().ToUpper() + ", " + NameEmail.GetText().ToUpper() + ", " + NameFax.GetText().ToUpper() + ", " + NamePhone.GetText().ToUpper() + ", " + NameState.GetText().ToUpper() + ", " + NameZip.GetText().ToUpper() + ", " + OpenBalance.GetText().ToUpper() + ", " + OriginalAmount.GetText().ToUpper() + ", " + PaidAmount.GetText().ToUpper() + ", " + PaidStatus.GetText().ToUpper() + ", " + PaidThroughDate.GetText().ToUpper() + ", " + PaymentMethod.GetText().ToUpper() + ", " + PayrollItem.GetText().ToUpper() + ", " + PoNumber.GetText().ToUpper() + ", " + PrintStatus.GetText().ToUpper() + ", " + ProgressAmount.GetText().ToUpper() + ", " + ProgressPercent.GetText().ToUpper() + ", " + Quantity.GetText().ToUpper() + ", " + QuantityAvailable.GetText().ToUpper() + ", " + QuantityOnHand.GetText().ToUpper() + ", " + QuantityOnSalesOrder.GetText().ToUpper() + ", " + ReceivedQuantity.GetText().ToUpper() + ", " + RefNumber.GetText().ToUpper() + ", " + RunningBalance.GetText().ToUpper() + ", " + SalesRep.GetText().ToUpper() + ", " + SalesTaxCode.GetText().ToUpper() + ", " + ShipDate.GetText().ToUpper() + ", " + ShipMethod.GetText().ToUpper() + ", " + SourceName.GetText().ToUpper() + ", " + SplitAccount.GetText().ToUpper() + ", " + SsnOrTaxId.GetText().ToUpper() + ", " + TaxLine.GetText().ToUpper() + ", " + TaxTableVersion.GetText().ToUpper() + ", " + Terms.GetText().ToUpper() + ", " + TxnId.GetText().ToUpper() + ", " + TxnNumber.GetText().ToUpper() + ", " + TxnType.GetText().ToUpper() + ", " + UnitPrice.GetText().ToUpper() + ", " + UserEdit.GetText().ToUpper() + ", " + ValueOnHand.GetText().ToUpper() + ", " + WageBase.GetText().ToUpper() + ", " + WageBaseTips.GetText().ToUpper();
        /// <summary>
        /// Holds exactly the string given to the constructor; GetText, GetName and GetValue all
        /// return it unchanged.
        /// </summary>
        private string text = "";

        /// <summary>
        /// Private, so only the static fields above can ever exist, which makes reference
        /// comparison with one of those fields a reliable identity test.
        /// </summary>
        private IncludeColumn(string value) : base("IncludeColumn", value)
        {
            text = value;
        }

        public string GetText()
        {
            string a = text;
            return a;
        }

        /// <summary>
        /// Lower-cases the input once, then compares it with the lower-cased text of each candidate
        /// in order and returns the first match; for example "txnid" matches TxnId's "TxnID" and
        /// returns that instance.
        /// </summary>
        public static IncludeColumn Parse(string value)
        {
            // A null input is rejected with ProviderException before ToLower could throw
            // NullReferenceException.
            bool isSet = !(value == null);
            if (!isSet)
            {
                throw new ProviderException("IncludeColumn parsing error. The value cannot be null.");
            }
            string lowered = value.ToLower();
            // Rebuilt on every call and holds every column declared above except All and None, in
            // declaration order; a newly added column must be listed here and in header for Parse
            // and GetHeader to know it.
            IncludeColumn[] columns = new IncludeColumn[]
            {
                Account, Aging, Amount, AmountDifference, AverageCost, BilledDate, BillingStatus, CalculatedAmount,
                Class, ClearedStatus, CostPrice, Credit, Date, Debit, DeliveryDate, DueDate, EstimateActive, Fob,
                IncomeSubjectToTax, Invoiced, Item, ItemDesc, LastModifiedBy, LatestOrPriorState, Memo, ModifiedTime,
                Name, NameAccountNumber, NameAddress, NameCity, NameContact, NameEmail, NameFax, NamePhone, NameState,
                NameZip, OpenBalance, OriginalAmount, PaidAmount, PaidStatus, PaidThroughDate, PaymentMethod,
                PayrollItem, PoNumber, PrintStatus, ProgressAmount, ProgressPercent, Quantity, QuantityAvailable,
                QuantityOnHand, QuantityOnSalesOrder, ReceivedQuantity, RefNumber, RunningBalance, SalesRep,
                SalesTaxCode, ShipDate, ShipMethod, SourceName, SplitAccount, SsnOrTaxId, TaxLine, TaxTableVersion,
                Terms, TxnId, TxnNumber, TxnType, UnitPrice, UserEdit, ValueOnHand, WageBase, WageBaseTips
            };
            // Linear scan; since no two texts are equal when lower-cased, the order of the array
            // never changes which instance is returned.
            foreach (IncludeColumn column in columns)
            {
                if (column.GetText().ToLower().Equals(lowered))
                {
                    return column;
                }
            }
            // Reached for any text with no match, including "", "All", "None" and text with extra
            // spaces; the message quotes the original, not the lower-cased, input.
            throw new ProviderException("IncludeColumn parsing error. The value[" + value + "] is not recognized as a valid value.");
        }

        /// <summary>
        /// Returns the cached string built at type initialization, so no work is done per call.
        /// </summary>
        public static string GetHeader()
        {
            string a = header;
            return a;
        }

        // The names the report operations call: GetAllNames for GetHeader, GetName and GetValue
        // for GetText, Eg for Parse.
        public static string GetAllNames() { return GetHeader(); }
        public string GetName() { return GetText(); }
        public string GetValue() { return GetText(); }
        public static IncludeColumn Eg(string value) { return Parse(value); }
    }

    /// <summary>
    /// Two-value set of account choices, built the same way as IncludeColumn with the section name
    /// "IncludeAccounts".
    /// </summary>
    internal sealed class IncludeAccounts : XmlSection
    {

        public static readonly IncludeAccounts All = new IncludeAccounts("All");
        public static readonly IncludeAccounts InUse = new IncludeAccounts("InUse");
        /// <summary>
        /// The same object as All, so it must stay below All to be initialized.
        /// </summary>
        public static readonly IncludeAccounts DEFAULT = All;

        /// <summary>
        /// Evaluates to "ALL, INUSE".
        /// </summary>
        private static readonly string header = All.GetText().ToUpper() + ", " + InUse.GetText().ToUpper();
        private string text = "";

        private IncludeAccounts(string value) : base("IncludeAccounts", value)
        {
            text = value;
        }

        public string GetText()
        {
            string a = text;
            return a;
        }

        /// <summary>
        /// Here d means "does not match", so each !d branch is the match case; All is checked
        /// first, then InUse, and anything else throws.
        /// </summary>
        public static IncludeAccounts Parse(string value)
        {
            IncludeAccounts result;
            bool d = !(value == null);
            if (!d)
            {
                throw new ProviderException("IncludeAccounts parsing error. The value cannot be null.");
            }
            string lowered = value.ToLower();
            // Example: Parse("INUSE") lower-cases to "inuse", fails this test against "all", then
            // matches InUse below; "In Use" throws because the space is kept.
            d = !All.GetText().ToLower().Equals(lowered);
            if (!d)
            {
                result = All;
            }
            else
            {
                d = !InUse.GetText().ToLower().Equals(lowered);
                if (!d)
                {
                    result = InUse;
                }
                else
                {
                    throw new ProviderException("IncludeAccounts parsing error. The value [" + value + "] is not recognized as a valid value.");
                }
            }
            return result;
        }

        public static string GetHeader()
        {
            string a = header;
            return a;
        }

        // The names the report operations call, as in IncludeColumn.
        public static string GetAllNames() { return GetHeader(); }
        public string GetName() { return GetText(); }
        public string GetValue() { return GetText(); }
        public static IncludeAccounts Eg(string value) { return Parse(value); }
    }

    /// <summary>
    /// Not an XmlSection, so instances are never written on their own; their text reaches output
    /// only through AsOfFilter.WriteContent.
    /// </summary>
    internal sealed class AsOfDate
    {

        public static readonly AsOfDate ReportEndDate = new AsOfDate("ReportEndDate");
        public static readonly AsOfDate Today = new AsOfDate("Today");
        // The end of the report period: the same instance as ReportEndDate.
        public static readonly AsOfDate ReportPeriod = ReportEndDate;
        /// <summary>
        /// ReportEndDate, ReportPeriod and DEFAULT are one object, so Parse("ReportEndDate")
        /// returns an instance equal by reference to all three.
        /// </summary>
        public static readonly AsOfDate DEFAULT = ReportEndDate;

        /// <summary>
        /// Evaluates to "REPORTENDDATE, TODAY"; ReportPeriod adds no entry because it is not a
        /// separate instance.
        /// </summary>
        private static readonly string header = ReportEndDate.GetText().ToUpper() + ", " + Today.GetText().ToUpper();
        private string text = "";

        private AsOfDate(string value)
        {
            text = value;
        }

        public string GetText()
        {
            string a = text;
            return a;
        }

        /// <summary>
        /// Null throws first; then ReportEndDate and Today are compared in that order ignoring
        /// case, so "today" returns Today and any other text throws.
        /// </summary>
        public static AsOfDate Parse(string value)
        {
            AsOfDate result;
            bool d = !(value == null);
            if (!d)
            {
                throw new ProviderException("ReportOpenBalanceAsOf parsing error. The value cannot be null.");
            }
            string lowered = value.ToLower();
            d = !ReportEndDate.GetText().ToLower().Equals(lowered);
            if (!d)
            {
                result = ReportEndDate;
            }
            else
            {
                d = !Today.GetText().ToLower().Equals(lowered);
                if (!d)
                {
                    result = Today;
                }
                else
                {
                    throw new ProviderException("ReportOpenBalanceAsOf parsing error. The value [" + value + "] is not recognized as a valid value.");
                }
            }
            return result;
        }

        public static string GetHeader()
        {
            string a = header;
            return a;
        }

        // The names the report operations call, as in IncludeColumn.
        public static string GetAllNames() { return GetHeader(); }
        public string GetName() { return GetText(); }
        public string GetValue() { return GetText(); }
        public static AsOfDate Eg(string value) { return Parse(value); }
    }

    /// <summary>
    /// Section whose element name is supplied by the caller and whose content is the text of one
    /// AsOfDate choice.
    /// </summary>
    internal sealed class AsOfFilter : XmlSection
    {

        /// <summary>
        /// The Today initializer is always replaced by the constructor argument, so it only matters
        /// if a constructor that skips the assignment is added.
        /// </summary>
        private AsOfDate value = AsOfDate.Today;

        /// <summary>
        /// The argument is stored without a check; if it is null, construction succeeds but
        /// WriteContent later throws NullReferenceException when it calls GetText.
        /// </summary>
        public AsOfFilter(AsOfDate value, string name) : base(name)
        {
            this.value = value;
        }

        /// <summary>
        /// Replaces the current choice; any later WriteContent writes the new choice's text.
        /// </summary>
        public void SetValue(AsOfDate value)
        {
            this.value = value;
        }

        public AsOfDate GetValue()
        {
            AsOfDate a = this.value;
            return a;
        }

        /// <summary>
        /// Same effect as SetValue and returns nothing, unlike the Eg methods of the option
        /// classes, which parse.
        /// </summary>
        public void Eg(AsOfDate value) { SetValue(value); }

        /// <summary>
        /// Writes the stored text as it is, for example "ReportEndDate" for AsOfDate.ReportPeriod,
        /// not the upper-cased header form.
        /// </summary>
        protected override void WriteContent(InfoBuilder builder)
        {
            builder.Append(GetValue().GetText());
        }
    }

    /// <summary>
    /// Three-value set of report bases; the None instance turns the section off through IsEnabled.
    /// </summary>
    internal sealed class ReportBasis : XmlSection
    {

        public static readonly ReportBasis Accrual = new ReportBasis("Accrual");
        public static readonly ReportBasis Cash = new ReportBasis("Cash");
        public static readonly ReportBasis None = new ReportBasis("None");

        /// <summary>
        /// Evaluates to "ACCRUAL, CASH, NONE"; unlike in IncludeColumn, None is listed here and
        /// accepted by Parse.
        /// </summary>
        private static readonly string header = Accrual.GetText().ToUpper() + ", " + Cash.GetText().ToUpper() + ", " + None.GetText().ToUpper();
        private string text = "";

        /// <summary>
        /// Internal rather than private, so other code in the assembly can create instances; such
        /// an instance built with "None" is still enabled, because IsEnabled tests identity.
        /// </summary>
        internal ReportBasis(string value) : base("ReportBasis", value)
        {
            text = value;
        }

        public string GetText()
        {
            string a = text;
            return a;
        }

        /// <summary>
        /// Checks Accrual, then Cash, then None, ignoring case; for example "CASH" returns Cash and
        /// "none" returns the static None, so a parsed "None" disables the section.
        /// </summary>
        public static ReportBasis Parse(string value)
        {
            ReportBasis result;
            bool d = !(value == null);
            if (!d)
            {
                throw new ProviderException("ReportBasis parsing error. The value cannot be null.");
            }
            string lowered = value.ToLower();
            d = !Accrual.GetText().ToLower().Equals(lowered);
            if (!d)
            {
                result = Accrual;
            }
            else
            {
                d = !Cash.GetText().ToLower().Equals(lowered);
                if (!d)
                {
                    result = Cash;
                }
                else
                {
                    d = !None.GetText().ToLower().Equals(lowered);
                    if (!d)
                    {
                        result = None;
                    }
                    else
                    {
                        throw new ProviderException("ReportBasis parsing error. The value [" + value + "] is not recognized as a valid value.");
                    }
                }
            }
            return result;
        }

        public static string GetHeader()
        {
            string a = header;
            return a;
        }

        // The names the report operations call, as in IncludeColumn.
        public static string GetAllNames() { return GetHeader(); }
        public string GetName() { return GetText(); }
        public string GetValue() { return GetText(); }
        public static ReportBasis Eg(string value) { return Parse(value); }

        /// <summary>
        /// Casting both sides to object forces a reference comparison, so this returns false only
        /// for the static None instance and true for Accrual, Cash or any other instance.
        /// </summary>
        public override bool IsEnabled()
        {
            bool a = !((object)this == (object)None);
            return a;
        }
    }
}
