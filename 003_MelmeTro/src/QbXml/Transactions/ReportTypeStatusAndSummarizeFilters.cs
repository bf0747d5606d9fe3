/*
 * Defines fixed sets of named values for report filters: item type, transaction type, detail
 * level, posting status, and row or column summarization. Each set is a group of shared static
 * instances with a case-insensitive Parse from text and an uppercase list of accepted names. Most
 * value classes derive from XmlSection and pass their element name and text to its constructor, so
 * a chosen value can write itself; ReportTxnTypeFilterList gathers several transaction types and
 * writes each in turn. SummarizeRowsByValue only carries a name; SummarizeRowsFilter and
 * SummarizeColumnsFilter wrap it as elements that turn off when holding None. Null or unknown
 * input to any Parse raises ProviderException.
 */
namespace QbXml.Transactions
{
    /// <summary>
    /// Closed set of item-type filter values: the constructor is private, so the thirteen static
    /// fields below are the only instances, and Parse hands back one of those shared objects rather
    /// than building new ones.
    /// </summary>
    internal sealed class ItemTypeFilterValue : XmlSection
    {
        /// <summary>
        /// Each instance passes the element name ItemTypeFilter and its own text to the XmlSection
        /// base, so a selected value carries everything needed to write itself.
        /// </summary>
        public static readonly ItemTypeFilterValue None = new ItemTypeFilterValue( "None");
        public static readonly ItemTypeFilterValue AllExceptFixedAsset = new ItemTypeFilterValue( "AllExceptFixedAsset");
        public static readonly ItemTypeFilterValue Assembly = new ItemTypeFilterValue( "Assembly");
        public static readonly ItemTypeFilterValue Discount = new ItemTypeFilterValue( "Discount");
        public static readonly ItemTypeFilterValue FixedAsset = new ItemTypeFilterValue( "FixedAsset");
        public static readonly ItemTypeFilterValue Inventory = new ItemTypeFilterValue( "Inventory");
        public static readonly ItemTypeFilterValue InventoryAndAssembly = new ItemTypeFilterValue( "InventoryAndAssembly");
        public static readonly ItemTypeFilterValue NonInventory = new ItemTypeFilterValue( "NonInventory");
        public static readonly ItemTypeFilterValue OtherCharge = new ItemTypeFilterValue( "OtherCharge");
        public static readonly ItemTypeFilterValue Payment = new ItemTypeFilterValue( "Payment");
        public static readonly ItemTypeFilterValue Sales = new ItemTypeFilterValue( "Sales");
        public static readonly ItemTypeFilterValue SalesTax = new ItemTypeFilterValue( "SalesTax");
        public static readonly ItemTypeFilterValue Service = new ItemTypeFilterValue( "Service");
        /// <summary>
        /// Built once during type initialization, after the instances above, because static field
        /// initializers run in text order; moving this line above them would leave each field null
        /// when read and make the GetName calls throw during type initialization. The result reads
        /// "NONE, ALLEXCEPTFIXEDASSET, ASSEMBLY, ..., SERVICE", uppercased and comma-separated with
        /// no trailing separator.
        /// </summary>
        private static readonly string allNames = None.GetName().ToUpper() + ", " + AllExceptFixedAsset.GetName().ToUpper() + ", " + Assembly.GetName().ToUpper() + ", " + Discount.GetName().ToUpper() + ", " + FixedAsset.GetName().ToUpper() + ", " + Inventory.GetName().ToUpper() + ", " + InventoryAndAssembly.GetName().ToUpper() + ", " + NonInventory.GetName().ToUpper() + ", " + OtherCharge.GetName().ToUpper() + ", " + Payment.GetName().ToUpper() + ", " + Sales.GetName().ToUpper() + ", " + SalesTax.GetName().ToUpper() + ", " + Service.GetName().ToUpper();
        /// <summary>
        /// Holds the exact-case name used for matching and display; the constructor always
        /// overwrites the empty default.
        /// </summary>
        private string name = "";

        /// <summary>
        /// Private so that no instance beyond the static fields can exist; Parse depends on that to
        /// return shared objects that compare equal by reference to the fields.
        /// </summary>
        private ItemTypeFilterValue( string value) : base( "ItemTypeFilter", value)
        {
            this.name = value;
        }

        /// <summary>
        /// Returns the mixed-case text given at construction, such as InventoryAndAssembly; Parse
        /// lowers it and allNames uppercases it.
        /// </summary>
        public string GetName()
        {
            return this.name;
        }

        /// <summary>
        /// Matches case-insensitively by lowering both the input and each known name, testing them
        /// in declaration order and returning the first equal one; "salestax" and "SALESTAX" both
        /// yield SalesTax. Surrounding spaces are not trimmed, so " Sales" matches nothing and
        /// throws.
        /// </summary>
        public static ItemTypeFilterValue Parse( string value)
        {
            // Null is rejected first because the ToLower call below would otherwise fail with a
            // NullReferenceException instead of the ProviderException callers get for bad input.
            if (value == null)
            {
                throw new ProviderException( "EntityTypeFilterType parsing error. The value cannot be null.");
            }
            // Lowered once so every comparison below reuses the same string.
            string lowered = value.ToLower();
            // Names are all distinct once lowered, so at most one test can succeed; the order only
            // decides how many comparisons run before the match.
            if (None.GetName().ToLower().Equals( lowered))
            {
                return None;
            }
            if (AllExceptFixedAsset.GetName().ToLower().Equals( lowered))
            {
                return AllExceptFixedAsset;
            }
            if (Assembly.GetName().ToLower().Equals( lowered))
            {
                return Assembly;
            }
            if (Discount.GetName().ToLower().Equals( lowered))
            {
                return Discount;
            }
            if (FixedAsset.GetName().ToLower().Equals( lowered))
            {
                return FixedAsset;
            }
            if (Inventory.GetName().ToLower().Equals( lowered))
            {
                return Inventory;
            }
            if (InventoryAndAssembly.GetName().ToLower().Equals( lowered))
            {
                return InventoryAndAssembly;
            }
            if (NonInventory.GetName().ToLower().Equals( lowered))
            {
                return NonInventory;
            }
            if (OtherCharge.GetName().ToLower().Equals( lowered))
            {
                return OtherCharge;
            }
            if (Payment.GetName().ToLower().Equals( lowered))
            {
                return Payment;
            }
            if (Sales.GetName().ToLower().Equals( lowered))
            {
                return Sales;
            }
            if (SalesTax.GetName().ToLower().Equals( lowered))
            {
                return SalesTax;
            }
            if (Service.GetName().ToLower().Equals( lowered))
            {
                return Service;
            }
            // Reached only when no name matched; the message quotes the caller's original text
            // rather than the lowered copy.
            throw new ProviderException( "ItemTypeFilterType parsing error. The value [" + value + "] is not recognized as a valid value.");
        }

        /// <summary>
        /// Returns the string built once at type initialization, so repeated calls cost nothing;
        /// every listed name parses back because Parse ignores case.
        /// </summary>
        public static string GetAllNames()
        {
            return allNames;
        }

        /// <summary>
        /// Gives the bare name, such as "Service", so string concatenation and formatting show the
        /// value itself rather than whatever the base class would produce.
        /// </summary>
        public override string ToString()
        {
            return this.GetName();
        }
    }

    /// <summary>
    /// Closed set of transaction-type filter values built the same way as the item-type set:
    /// twenty-eight instances from a private constructor, each carrying the TxnTypeFilter element
    /// name and its own text.
    /// </summary>
    internal sealed class TxnTypeFilterValue : XmlSection
    {
        public static readonly TxnTypeFilterValue All = new TxnTypeFilterValue( "All");
        public static readonly TxnTypeFilterValue ARRefundCreditCard = new TxnTypeFilterValue( "ARRefundCreditCard");
        public static readonly TxnTypeFilterValue Bill = new TxnTypeFilterValue( "Bill");
        public static readonly TxnTypeFilterValue BillPaymentCheck = new TxnTypeFilterValue( "BillPaymentCheck");
        public static readonly TxnTypeFilterValue BillPaymentCreditCard = new TxnTypeFilterValue( "BillPaymentCreditCard");
        public static readonly TxnTypeFilterValue BuildAssembly = new TxnTypeFilterValue( "BuildAssembly");
        public static readonly TxnTypeFilterValue Charge = new TxnTypeFilterValue( "Charge");
        public static readonly TxnTypeFilterValue Check = new TxnTypeFilterValue( "Check");
        public static readonly TxnTypeFilterValue CreditCardCharge = new TxnTypeFilterValue( "CreditCardCharge");
        public static readonly TxnTypeFilterValue CreditCardCredit = new TxnTypeFilterValue( "CreditCardCredit");
        public static readonly TxnTypeFilterValue CreditMemo = new TxnTypeFilterValue( "CreditMemo");
        public static readonly TxnTypeFilterValue Deposit = new TxnTypeFilterValue( "Deposit");
        public static readonly TxnTypeFilterValue Estimate = new TxnTypeFilterValue( "Estimate");
        public static readonly TxnTypeFilterValue InventoryAdjustment = new TxnTypeFilterValue( "InventoryAdjustment");
        public static readonly TxnTypeFilterValue Invoice = new TxnTypeFilterValue( "Invoice");
        public static readonly TxnTypeFilterValue ItemReceipt = new TxnTypeFilterValue( "ItemReceipt");
        public static readonly TxnTypeFilterValue JournalEntry = new TxnTypeFilterValue( "JournalEntry");
        public static readonly TxnTypeFilterValue LiabilityAdjustment = new TxnTypeFilterValue( "LiabilityAdjustment");
        public static readonly TxnTypeFilterValue Paycheck = new TxnTypeFilterValue( "Paycheck");
        public static readonly TxnTypeFilterValue PayrollLiabilityCheck = new TxnTypeFilterValue( "PayrollLiabilityCheck");
        public static readonly TxnTypeFilterValue PurchaseOrder = new TxnTypeFilterValue( "PurchaseOrder");
        public static readonly TxnTypeFilterValue ReceivePayment = new TxnTypeFilterValue( "ReceivePayment");
        public static readonly TxnTypeFilterValue SalesOrder = new TxnTypeFilterValue( "SalesOrder");
        public static readonly TxnTypeFilterValue SalesReceipt = new TxnTypeFilterValue( "SalesReceipt");
        public static readonly TxnTypeFilterValue SalesTaxPaymentCheck = new TxnTypeFilterValue( "SalesTaxPaymentCheck");
        public static readonly TxnTypeFilterValue Transfer = new TxnTypeFilterValue( "Transfer");
        public static readonly TxnTypeFilterValue VendorCredit = new TxnTypeFilterValue( "VendorCredit");
        public static readonly TxnTypeFilterValue YTDAdjustment = new TxnTypeFilterValue( "YTDAdjustment");
        /// <summary>
        /// The same ordering rule applies: this must stay after all twenty-eight fields so none is
        /// null when read. It yields "ALL, ARREFUNDCREDITCARD, BILL, ..., YTDADJUSTMENT".
        /// </summary>
        private static readonly string allNames = All.GetName().ToUpper() + ", " + ARRefundCreditCard.GetName().ToUpper() + ", " + Bill.GetName().ToUpper() + ", " + BillPaymentCheck.GetName().ToUpper() + ", " + BillPaymentCreditCard.GetName().ToUpper() + ", " + BuildAssembly.GetName().ToUpper() + ", " + Charge.GetName().ToUpper() + ", " + Check.GetName().ToUpper() + ", " + CreditCardCharge.GetName().ToUpper() + ", " + CreditCardCredit.GetName().ToUpper() + ", " + CreditMemo.GetName().ToUpper() + ", " + Deposit.GetName().ToUpper() + ", " + Estimate.GetName().ToUpper() + ", " + InventoryAdjustment.GetName().ToUpper() + ", " + Invoice.GetName().ToUpper() + ", " + ItemReceipt.GetName().ToUpper() + ", " + JournalEntry.GetName().ToUpper() + ", " + LiabilityAdjustment.GetName().ToUpper() + ", " + Paycheck.GetName().ToUpper() + ", " + PayrollLiabilityCheck.GetName().ToUpper() + ", " + PurchaseOrder.GetName().ToUpper() + ", " + ReceivePayment.GetName().ToUpper() + ", " + SalesOrder.GetName().ToUpper() + ", " + SalesReceipt.GetName().ToUpper() + ", " + SalesTaxPaymentCheck.GetName().ToUpper() + ", " + Transfer.GetName().ToUpper() + ", " + VendorCredit.GetName().ToUpper() + ", " + YTDAdjustment.GetName().ToUpper();
        /// <summary>
        /// Has no initializer, but the constructor always assigns it, so GetName returns the
        /// construction text for every instance.
        /// </summary>
        private string name;

        /// <summary>
        /// Private, so ReportTxnTypeFilterList and Parse only ever deal with the shared instances
        /// declared above.
        /// </summary>
        private TxnTypeFilterValue( string value) : base( "TxnTypeFilter", value)
        {
            this.name = value;
        }

        public string GetName()
        {
            return this.name;
        }

        /// <summary>
        /// Same first-match, case-insensitive scan as the item-type Parse, over twenty-eight names;
        /// "ytdadjustment" returns YTDAdjustment. Because whole strings are compared, "Check"
        /// cannot be mistaken for BillPaymentCheck or PayrollLiabilityCheck.
        /// </summary>
        public static TxnTypeFilterValue Parse( string value)
        {
            if (value == null)
            {
                // Checked before lowering so null ends in ProviderException instead of a
                // NullReferenceException.
                throw new ProviderException( "TxnTypeFilterType parsing error. The value cannot be null.");
            }
            // Lowering both sides lets mixed-case names like ARRefundCreditCard match
            // "arrefundcreditcard" or "ArRefundCreditCard" alike.
            string lowered = value.ToLower();
            if (All.GetName().ToLower().Equals( lowered))
            {
                return All;
            }
            if (ARRefundCreditCard.GetName().ToLower().Equals( lowered))
            {
                return ARRefundCreditCard;
            }
            if (Bill.GetName().ToLower().Equals( lowered))
            {
                return Bill;
            }
            if (BillPaymentCheck.GetName().ToLower().Equals( lowered))
            {
                return BillPaymentCheck;
            }
            if (BillPaymentCreditCard.GetName().ToLower().Equals( lowered))
            {
                return BillPaymentCreditCard;
            }
            if (BuildAssembly.GetName().ToLower().Equals( lowered))
            {
                return BuildAssembly;
            }
            if (Charge.GetName().ToLower().Equals( lowered))
            {
                return Charge;
            }
            if (Check.GetName().ToLower().Equals( lowered))
            {
                return Check;
            }
            if (CreditCardCharge.GetName().ToLower().Equals( lowered))
            {
                return CreditCardCharge;
            }
            if (CreditCardCredit.GetName().ToLower().Equals( lowered))
            {
                return CreditCardCredit;
            }
            if (CreditMemo.GetName().ToLower().Equals( lowered))
            {
                return CreditMemo;
            }
            if (Deposit.GetName().ToLower().Equals( lowered))
            {
                return Deposit;
            }
            if (Estimate.GetName().ToLower().Equals( lowered))
            {
                return Estimate;
            }
            if (InventoryAdjustment.GetName().ToLower().Equals( lowered))
            {
                return InventoryAdjustment;
            }
            if (Invoice.GetName().ToLower().Equals( lowered))
            {
                return Invoice;
            }
            if (ItemReceipt.GetName().ToLower().Equals( lowered))
            {
                return ItemReceipt;
            }
            if (JournalEntry.GetName().ToLower().Equals( lowered))
            {
                return JournalEntry;
            }
            if (LiabilityAdjustment.GetName().ToLower().Equals( lowered))
            {
                return LiabilityAdjustment;
            }
            if (Paycheck.GetName().ToLower().Equals( lowered))
            {
                return Paycheck;
            }
            if (PayrollLiabilityCheck.GetName().ToLower().Equals( lowered))
            {
                return PayrollLiabilityCheck;
            }
            if (PurchaseOrder.GetName().ToLower().Equals( lowered))
            {
                return PurchaseOrder;
            }
            if (ReceivePayment.GetName().ToLower().Equals( lowered))
            {
                return ReceivePayment;
            }
            if (SalesOrder.GetName().ToLower().Equals( lowered))
            {
                return SalesOrder;
            }
            if (SalesReceipt.GetName().ToLower().Equals( lowered))
            {
                return SalesReceipt;
            }
            if (SalesTaxPaymentCheck.GetName().ToLower().Equals( lowered))
            {
                return SalesTaxPaymentCheck;
            }
            if (Transfer.GetName().ToLower().Equals( lowered))
            {
                return Transfer;
            }
            if (VendorCredit.GetName().ToLower().Equals( lowered))
            {
                return VendorCredit;
            }
            if (YTDAdjustment.GetName().ToLower().Equals( lowered))
            {
                return YTDAdjustment;
            }
            // Only reached after all twenty-eight tests fail; the original text is echoed inside
            // brackets so leading or trailing spaces are visible.
            throw new ProviderException( "TxnTypeFilterType parsing error. The value [" + value + "] is not recognized as a valid value.");
        }

        /// <summary>
        /// Returns the precomputed uppercase list; nothing here rebuilds it.
        /// </summary>
        public static string GetAllNames()
        {
            return allNames;
        }

        /// <summary>
        /// Plain name for display, matching what GetName returns.
        /// </summary>
        public override string ToString()
        {
            return this.GetName();
        }
    }

    /// <summary>
    /// Collects distinct transaction types into one ReportTxnTypeFilter element; each held value
    /// writes itself inside that element's content, and the section reports itself disabled while
    /// no type has been added.
    /// </summary>
    internal sealed class ReportTxnTypeFilterList : XmlSection
    {
        /// <summary>
        /// Holds only TxnTypeFilterValue objects, because AddType is the only place that adds to
        /// it; the cast in WriteContent depends on that.
        /// </summary>
        private LineItemGroupList items = new LineItemGroupList();

        /// <summary>
        /// Uses the name-only base constructor; the element's content comes from WriteContent
        /// rather than a fixed text value.
        /// </summary>
        public ReportTxnTypeFilterList() : base( "ReportTxnTypeFilter")
        {
        }

        /// <summary>
        /// Keeps insertion order and skips a type the list's Contains already reports; adding
        /// Invoice, Bill, Invoice leaves Invoice then Bill.
        /// </summary>
        public void AddType( TxnTypeFilterValue type)
        {
            bool contained = this.items.Contains( type);
            if (!contained)
            {
                this.items.Add( type);
            }
        }

        /// <summary>
        /// Writes each stored value in insertion order by calling its own Write, giving one
        /// TxnTypeFilter entry per distinct type added; with Invoice then Bill, Invoice is written
        /// first.
        /// </summary>
        protected override void WriteContent( InfoBuilder writer)
        {
            int index = 0;
            // The count is read on every pass; nothing in the loop changes the list, so each item
            // is written exactly once.
            while (index < this.items.GetCount())
            {
                ((TxnTypeFilterValue)this.items.GetItem( index)).Write( writer);
                index++;
            }
        }

        /// <summary>
        /// False when no type has been added, so an empty list is reported as a disabled section
        /// instead of one with no entries.
        /// </summary>
        public override bool IsEnabled()
        {
            return this.items.GetCount() > 0;
        }
    }

    /// <summary>
    /// Three-value set for report detail level under the ReportDetailLevelFilter element, using the
    /// same private-constructor, shared-instance scheme as the item and transaction sets. It has no
    /// ToString override, so ToString comes from the base class.
    /// </summary>
    internal sealed class ReportDetailLevelFilterValue : XmlSection
    {
        public static readonly ReportDetailLevelFilterValue All = new ReportDetailLevelFilterValue( "All");
        public static readonly ReportDetailLevelFilterValue AllExceptSummary = new ReportDetailLevelFilterValue( "AllExceptSummary");
        public static readonly ReportDetailLevelFilterValue SummaryOnly = new ReportDetailLevelFilterValue( "SummaryOnly");
        /// <summary>
        /// Must follow the three fields above so they exist when read; it yields "ALL,
        /// ALLEXCEPTSUMMARY, SUMMARYONLY".
        /// </summary>
        private static readonly string allNames = All.GetName().ToUpper() + ", " + AllExceptSummary.GetName().ToUpper() + ", " + SummaryOnly.GetName().ToUpper();
        private string name = "";

        /// <summary>
        /// Private, so All, AllExceptSummary and SummaryOnly are the only instances.
        /// </summary>
        private ReportDetailLevelFilterValue( string value) : base( "ReportDetailLevelFilter", value)
        {
            this.name = value;
        }

        public string GetName()
        {
            return this.name;
        }

        /// <summary>
        /// Case-insensitive exact match in the order All, AllExceptSummary, SummaryOnly;
        /// "summaryonly" returns SummaryOnly, while the partial "Summary" matches nothing and
        /// throws.
        /// </summary>
        public static ReportDetailLevelFilterValue Parse( string value)
        {
            if (value == null)
            {
                throw new ProviderException( "ReportDetailLevelFilter parsing error. The value cannot be null.");
            }
            string lowered = value.ToLower();
            if (All.GetName().ToLower().Equals( lowered))
            {
                return All;
            }
            if (AllExceptSummary.GetName().ToLower().Equals( lowered))
            {
                return AllExceptSummary;
            }
            if (SummaryOnly.GetName().ToLower().Equals( lowered))
            {
                return SummaryOnly;
            }
            // The original, unlowered text is echoed in the message.
            throw new ProviderException( "ReportDetailLevelFilter parsing error. The value [" + value + "] is not recognized as a valid value.");
        }

        /// <summary>
        /// Returns the list built at type initialization.
        /// </summary>
        public static string GetAllNames()
        {
            return allNames;
        }
    }

    /// <summary>
    /// Three-value posting-status set under the ReportPostingStatusFilter element. Its constructor
    /// is public, so callers can build instances beyond Either, NonPosting and Posting, but Parse
    /// only ever returns those three shared ones.
    /// </summary>
    internal sealed class ReportPostingStatusFilterValue : XmlSection
    {
        public static readonly ReportPostingStatusFilterValue Either = new ReportPostingStatusFilterValue( "Either");
        public static readonly ReportPostingStatusFilterValue NonPosting = new ReportPostingStatusFilterValue( "NonPosting");
        public static readonly ReportPostingStatusFilterValue Posting = new ReportPostingStatusFilterValue( "Posting");
        /// <summary>
        /// Follows the three fields so they are set when read, giving "EITHER, NONPOSTING,
        /// POSTING".
        /// </summary>
        private static readonly string allNames = Either.GetName().ToUpper() + ", " + NonPosting.GetName().ToUpper() + ", " + Posting.GetName().ToUpper();
        private string name = "";

        /// <summary>
        /// Passes the element name and text to XmlSection and keeps the text for GetName, just as
        /// the private constructors in the sibling classes do.
        /// </summary>
        public ReportPostingStatusFilterValue( string value) : base( "ReportPostingStatusFilter", value)
        {
            this.name = value;
        }

        public string GetName()
        {
            return this.name;
        }

        /// <summary>
        /// Lowers the input and each name, then returns the first equal one; "NONPOSTING" gives
        /// NonPosting. Because whole strings are compared, "Posting" cannot match NonPosting
        /// despite the shared ending.
        /// </summary>
        public static ReportPostingStatusFilterValue Parse( string value)
        {
            if (value == null)
            {
                throw new ProviderException( "ReportPostingStatusFilter parsing error. The value cannot be null.");
            }
            string lowered = value.ToLower();
            if (Either.GetName().ToLower().Equals( lowered))
            {
                return Either;
            }
            if (NonPosting.GetName().ToLower().Equals( lowered))
            {
                return NonPosting;
            }
            if (Posting.GetName().ToLower().Equals( lowered))
            {
                return Posting;
            }
            // Only reached when none of the three names matched.
            throw new ProviderException( "ReportPostingStatusFilter parsing error. The value [" + value + "] is not recognized as a valid value.");
        }

        /// <summary>
        /// Returns the precomputed uppercase list.
        /// </summary>
        public static string GetAllNames()
        {
            return allNames;
        }
    }

    /// <summary>
    /// Summarization choice that is not an XmlSection: it only carries a name, and
    /// SummarizeRowsFilter and SummarizeColumnsFilter wrap it to produce elements. It has
    /// twenty-nine shared instances, and None is the one the wrappers treat as off.
    /// </summary>
    internal sealed class SummarizeRowsByValue
    {
        public static readonly SummarizeRowsByValue None = new SummarizeRowsByValue( "None");
        public static readonly SummarizeRowsByValue Account = new SummarizeRowsByValue( "Account");
        public static readonly SummarizeRowsByValue BalanceSheet = new SummarizeRowsByValue( "BalanceSheet");
        public static readonly SummarizeRowsByValue Class = new SummarizeRowsByValue( "Class");
        public static readonly SummarizeRowsByValue Customer = new SummarizeRowsByValue( "Customer");
        public static readonly SummarizeRowsByValue CustomerType = new SummarizeRowsByValue( "CustomerType");
        public static readonly SummarizeRowsByValue Day = new SummarizeRowsByValue( "Day");
        public static readonly SummarizeRowsByValue Employee = new SummarizeRowsByValue( "Employee");
        public static readonly SummarizeRowsByValue FourWeek = new SummarizeRowsByValue( "FourWeek");
        public static readonly SummarizeRowsByValue HalfMonth = new SummarizeRowsByValue( "HalfMonth");
        public static readonly SummarizeRowsByValue IncomeStatement = new SummarizeRowsByValue( "IncomeStatement");
        public static readonly SummarizeRowsByValue ItemDetail = new SummarizeRowsByValue( "ItemDetail");
        public static readonly SummarizeRowsByValue ItemType = new SummarizeRowsByValue( "ItemType");
        public static readonly SummarizeRowsByValue Month = new SummarizeRowsByValue( "Month");
        public static readonly SummarizeRowsByValue Payee = new SummarizeRowsByValue( "Payee");
        public static readonly SummarizeRowsByValue PaymentMethod = new SummarizeRowsByValue( "PaymentMethod");
        public static readonly SummarizeRowsByValue PayrollItemDetail = new SummarizeRowsByValue( "PayrollItemDetail");
        public static readonly SummarizeRowsByValue Quarter = new SummarizeRowsByValue( "Quarter");
        public static readonly SummarizeRowsByValue SalesRep = new SummarizeRowsByValue( "SalesRep");
        public static readonly SummarizeRowsByValue SalesTaxCode = new SummarizeRowsByValue( "SalesTaxCode");
        public static readonly SummarizeRowsByValue ShipMethod = new SummarizeRowsByValue( "ShipMethod");
        public static readonly SummarizeRowsByValue TaxLine = new SummarizeRowsByValue( "TaxLine");
        public static readonly SummarizeRowsByValue Terms = new SummarizeRowsByValue( "Terms");
        public static readonly SummarizeRowsByValue TotalOnly = new SummarizeRowsByValue( "TotalOnly");
        public static readonly SummarizeRowsByValue TwoWeek = new SummarizeRowsByValue( "TwoWeek");
        public static readonly SummarizeRowsByValue Vendor = new SummarizeRowsByValue( "Vendor");
        public static readonly SummarizeRowsByValue VendorType = new SummarizeRowsByValue( "VendorType");
        public static readonly SummarizeRowsByValue Week = new SummarizeRowsByValue( "Week");
        public static readonly SummarizeRowsByValue Year = new SummarizeRowsByValue( "Year");
        /// <summary>
        /// Always overwritten by the constructor; GetName returns whatever text was passed in.
        /// </summary>
        private string name = "";

        /// <summary>
        /// Public, so new instances can be made. The wrappers test for None by reference, so only
        /// the shared None field switches them off; a separately built object named "None" does
        /// not.
        /// </summary>
        public SummarizeRowsByValue( string value)
        {
            this.name = value;
        }

        public string GetName()
        {
            return this.name;
        }

        /// <summary>
        /// Same case-insensitive, first-match lookup over the twenty-nine names, returning shared
        /// instances so results compare equal by reference to the static fields; "quarter" gives
        /// Quarter. This class keeps no name list of its own; each wrapper builds one.
        /// </summary>
        public static SummarizeRowsByValue Parse( string value)
        {
            if (value == null)
            {
                // Null is turned into a ProviderException before ToLower runs.
                throw new ProviderException( "SummarizeRowsBy parsing error. The value cannot be null.");
            }
            string lowered = value.ToLower();
            if (None.GetName().ToLower().Equals( lowered))
            {
                return None;
            }
            if (Account.GetName().ToLower().Equals( lowered))
            {
                return Account;
            }
            if (BalanceSheet.GetName().ToLower().Equals( lowered))
            {
                return BalanceSheet;
            }
            if (Class.GetName().ToLower().Equals( lowered))
            {
                return Class;
            }
            if (Customer.GetName().ToLower().Equals( lowered))
            {
                return Customer;
            }
            if (CustomerType.GetName().ToLower().Equals( lowered))
            {
                return CustomerType;
            }
            if (Day.GetName().ToLower().Equals( lowered))
            {
                return Day;
            }
            if (Employee.GetName().ToLower().Equals( lowered))
            {
                return Employee;
            }
            if (FourWeek.GetName().ToLower().Equals( lowered))
            {
                return FourWeek;
            }
            if (HalfMonth.GetName().ToLower().Equals( lowered))
            {
                return HalfMonth;
            }
            if (IncomeStatement.GetName().ToLower().Equals( lowered))
            {
                return IncomeStatement;
            }
            if (ItemDetail.GetName().ToLower().Equals( lowered))
            {
                return ItemDetail;
            }
            if (ItemType.GetName().ToLower().Equals( lowered))
            {
                return ItemType;
            }
            if (Month.GetName().ToLower().Equals( lowered))
            {
                return Month;
            }
            if (Payee.GetName().ToLower().Equals( lowered))
            {
                return Payee;
            }
            if (PaymentMethod.GetName().ToLower().Equals( lowered))
            {
                return PaymentMethod;
            }
            if (PayrollItemDetail.GetName().ToLower().Equals( lowered))
            {
                return PayrollItemDetail;
            }
            if (Quarter.GetName().ToLower().Equals( lowered))
            {
                return Quarter;
            }
            if (SalesRep.GetName().ToLower().Equals( lowered))
            {
                return SalesRep;
            }
            if (SalesTaxCode.GetName().ToLower().Equals( lowered))
            {
                return SalesTaxCode;
            }
            if (ShipMethod.GetName().ToLower().Equals( lowered))
            {
                return ShipMethod;
            }
            if (TaxLine.GetName().ToLower().Equals( lowered))
            {
                return TaxLine;
            }
            if (Terms.GetName().ToLower().Equals( lowered))
            {
                return Terms;
            }
            if (TotalOnly.GetName().ToLower().Equals( lowered))
            {
                return TotalOnly;
            }
            if (TwoWeek.GetName().ToLower().Equals( lowered))
            {
                return TwoWeek;
            }
            if (Vendor.GetName().ToLower().Equals( lowered))
            {
                return Vendor;
            }
            if (VendorType.GetName().ToLower().Equals( lowered))
            {
                return VendorType;
            }
            if (Week.GetName().ToLower().Equals( lowered))
            {
                return Week;
            }
            if (Year.GetName().ToLower().Equals( lowered))
            {
                return Year;
            }
            // The unlowered input is quoted so the caller sees exactly what was rejected.
            throw new ProviderException( "SummarizeRowsBy parsing error. The value [" + value + "] is not recognized as a valid value.");
        }
    }

    /// <summary>
    /// Wraps a SummarizeRowsByValue as the SummarizeRowsBy element whose text is the value's name;
    /// it counts as enabled unless it holds the shared None.
    /// </summary>
    internal sealed class SummarizeRowsFilter : XmlSection
    {
        /// <summary>
        /// The None default is always replaced by the constructor argument.
        /// </summary>
        private SummarizeRowsByValue summarizeBy = SummarizeRowsByValue.None;

        /// <summary>
        /// Passes only the element name to the base; the text is written later by WriteContent from
        /// the wrapped value.
        /// </summary>
        public SummarizeRowsFilter( SummarizeRowsByValue value) : base( "SummarizeRowsBy")
        {
            this.summarizeBy = value;
        }

        public override bool IsEnabled()
        {
            // Compares references, since SummarizeRowsByValue defines no equality operator;
            // Parse("none") returns the shared None, so a filter parsed from "none" is disabled.
            return this.summarizeBy != SummarizeRowsByValue.None;
        }

        protected override void WriteContent( InfoBuilder writer)
        {
            // Writes the mixed-case name, such as Month, not the uppercase form that GetAllNames
            // lists.
            writer.Append( this.summarizeBy.GetName());
        }

        /// <summary>
        /// Builds a fresh uppercase, comma-separated list on each call, starting "NONE, ACCOUNT,
        /// BALANCESHEET"; every entry except the last carries a trailing ", ".
        /// </summary>
        public static string GetAllNames()
        {
            InfoBuilder builder = new InfoBuilder();
            builder.Append( SummarizeRowsByValue.None.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Account.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.BalanceSheet.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Class.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Customer.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.CustomerType.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Day.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Employee.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.FourWeek.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.HalfMonth.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.IncomeStatement.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.ItemDetail.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.ItemType.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Month.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Payee.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.PaymentMethod.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.PayrollItemDetail.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Quarter.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.SalesRep.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.SalesTaxCode.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.ShipMethod.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.TaxLine.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Terms.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.TotalOnly.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.TwoWeek.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Vendor.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.VendorType.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Week.GetName().ToUpper() + ", ");
            // The last entry has no separator, so the string ends "WEEK, YEAR" with no dangling
            // comma.
            builder.Append( SummarizeRowsByValue.Year.GetName().ToUpper());
            return builder.ToString();
        }

        /// <summary>
        /// Delegates to SummarizeRowsByValue.Parse, so null or unknown text throws
        /// ProviderException before any filter is built; "Month" gives an enabled filter that
        /// writes Month.
        /// </summary>
        public static SummarizeRowsFilter Parse( string value)
        {
            return new SummarizeRowsFilter( SummarizeRowsByValue.Parse( value));
        }

        /// <summary>
        /// Returns the wrapped shared value, which callers can compare by reference against the
        /// SummarizeRowsByValue fields.
        /// </summary>
        public SummarizeRowsByValue GetSummarizeBy()
        {
            return this.summarizeBy;
        }
    }

    /// <summary>
    /// Works like SummarizeRowsFilter but writes the SummarizeColumnsBy element. It reuses
    /// SummarizeRowsByValue as its value type, so the same names parse for both columns and rows.
    /// </summary>
    internal sealed class SummarizeColumnsFilter : XmlSection
    {
        private SummarizeRowsByValue summarizeBy = SummarizeRowsByValue.None;

        /// <summary>
        /// Only the element name goes to the base; the wrapped value's name becomes the content
        /// when written.
        /// </summary>
        public SummarizeColumnsFilter( SummarizeRowsByValue value) : base( "SummarizeColumnsBy")
        {
            this.summarizeBy = value;
        }

        /// <summary>
        /// Disabled only for the shared None instance, the same test the row filter uses.
        /// </summary>
        public override bool IsEnabled()
        {
            return this.summarizeBy != SummarizeRowsByValue.None;
        }

        /// <summary>
        /// Writes the wrapped value's mixed-case name as the element's text.
        /// </summary>
        protected override void WriteContent( InfoBuilder writer)
        {
            writer.Append( this.summarizeBy.GetName());
        }

        public SummarizeRowsByValue GetSummarizeBy()
        {
            return this.summarizeBy;
        }

        /// <summary>
        /// Builds its own list on each call rather than sharing the row filter's, so an entry
        /// changed in one list does not carry over to the other.
        /// </summary>
        public static string GetAllNames()
        {
            InfoBuilder builder = new InfoBuilder();
            builder.Append( SummarizeRowsByValue.None.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Account.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.BalanceSheet.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Class.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Customer.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.CustomerType.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Day.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Employee.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.FourWeek.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.HalfMonth.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.IncomeStatement.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.ItemDetail.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.ItemType.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Month.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Payee.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.PaymentMethod.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.PayrollItemDetail.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Quarter.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.SalesRep.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.SalesTaxCode.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.ShipMethod.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Terms.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.TotalOnly.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.TwoWeek.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Vendor.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.VendorType.GetName().ToUpper() + ", ");
            builder.Append( SummarizeRowsByValue.Week.GetName().ToUpper() + ", ");
            // The last entry has no separator, so the string ends with "YEAR".
            builder.Append( SummarizeRowsByValue.Year.GetName().ToUpper());
            return builder.ToString();
        }

        /// <summary>
        /// Parses through SummarizeRowsByValue, so the accepted text and failures are the same as
        /// for the row filter; "none" yields a disabled column filter.
        /// </summary>
        public static SummarizeColumnsFilter Parse( string value)
        {
            return new SummarizeColumnsFilter( SummarizeRowsByValue.Parse( value));
        }
    }
}
