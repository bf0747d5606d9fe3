/*
 * Enumerates the 25 general summary report names as shared XmlSection instances tagged
 * "GeneralSummaryReportType". Parse walks the names one by one, comparing lower-cased text, and
 * returns the matching shared instance or throws ProviderException. GetAllNames returns the
 * upper-case list, which is built once when the type is first initialized. Because the constructor
 * is private, the 25 static fields are the whole set, and a parsed value is the very object held
 * in its field.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class GeneralSummaryReportType : XmlSection
    {
        /// <summary>
        /// The name string is the only thing that tells the instances apart: Parse and GetAllNames
        /// both read it through GetValue, so editing a string changes what Parse accepts and what
        /// the list shows.
        /// </summary>
        public static readonly GeneralSummaryReportType BalanceSheetPrevYearComp = new GeneralSummaryReportType("BalanceSheetPrevYearComp");
        public static readonly GeneralSummaryReportType BalanceSheetStandard = new GeneralSummaryReportType("BalanceSheetStandard");
        public static readonly GeneralSummaryReportType BalanceSheetSummary = new GeneralSummaryReportType("BalanceSheetSummary");
        public static readonly GeneralSummaryReportType CustomerBalanceSummary = new GeneralSummaryReportType("CustomerBalanceSummary");
        public static readonly GeneralSummaryReportType ExpenseByVendorSummary = new GeneralSummaryReportType("ExpenseByVendorSummary");
        public static readonly GeneralSummaryReportType IncomeByCustomerSummary = new GeneralSummaryReportType("IncomeByCustomerSummary");
        public static readonly GeneralSummaryReportType InventoryStockStatusByItem = new GeneralSummaryReportType("InventoryStockStatusByItem");
        public static readonly GeneralSummaryReportType InventoryStockStatusByVendor = new GeneralSummaryReportType("InventoryStockStatusByVendor");
        /// <summary>
        /// This entry sits between the two inventory entries, out of alphabetical order, and
        /// allNames and Parse keep the same order; since every name is distinct, the order only
        /// affects its place in the list and how many checks a lookup takes.
        /// </summary>
        public static readonly GeneralSummaryReportType IncomeTaxSummary = new GeneralSummaryReportType("IncomeTaxSummary");
        public static readonly GeneralSummaryReportType InventoryValuationSummary = new GeneralSummaryReportType("InventoryValuationSummary");
        public static readonly GeneralSummaryReportType PhysicalInventoryWorksheet = new GeneralSummaryReportType("PhysicalInventoryWorksheet");
        public static readonly GeneralSummaryReportType ProfitAndLossByClass = new GeneralSummaryReportType("ProfitAndLossByClass");
        public static readonly GeneralSummaryReportType ProfitAndLossByJob = new GeneralSummaryReportType("ProfitAndLossByJob");
        public static readonly GeneralSummaryReportType ProfitAndLossPrevYearComp = new GeneralSummaryReportType("ProfitAndLossPrevYearComp");
        public static readonly GeneralSummaryReportType ProfitAndLossStandard = new GeneralSummaryReportType("ProfitAndLossStandard");
        public static readonly GeneralSummaryReportType ProfitAndLossYTDComp = new GeneralSummaryReportType("ProfitAndLossYTDComp");
        public static readonly GeneralSummaryReportType PurchaseByItemSummary = new GeneralSummaryReportType("PurchaseByItemSummary");
        public static readonly GeneralSummaryReportType PurchaseByVendorSummary = new GeneralSummaryReportType("PurchaseByVendorSummary");
        public static readonly GeneralSummaryReportType SalesByCustomerSummary = new GeneralSummaryReportType("SalesByCustomerSummary");
        public static readonly GeneralSummaryReportType SalesByItemSummary = new GeneralSummaryReportType("SalesByItemSummary");
        public static readonly GeneralSummaryReportType SalesByRepSummary = new GeneralSummaryReportType("SalesByRepSummary");
        public static readonly GeneralSummaryReportType SalesTaxLiability = new GeneralSummaryReportType("SalesTaxLiability");
        public static readonly GeneralSummaryReportType SalesTaxRevenueSummary = new GeneralSummaryReportType("SalesTaxRevenueSummary");
        public static readonly GeneralSummaryReportType TrialBalance = new GeneralSummaryReportType("TrialBalance");
        public static readonly GeneralSummaryReportType VendorBalanceSummary = new GeneralSummaryReportType("VendorBalanceSummary");
        /// <summary>
        /// Static initializers run in text order, so this concatenation sees all 25 instances;
        /// placed above them, it would call GetValue on null and the type would fail to initialize.
        /// The result starts "BALANCESHEETPREVYEARCOMP, BALANCESHEETSTANDARD" and ends
        /// "TRIALBALANCE, VENDORBALANCESUMMARY", with ", " between entries and none at the end.
        /// </summary>
        private static readonly string allNames = (BalanceSheetPrevYearComp.GetValue().ToUpper() + ", " + BalanceSheetStandard.GetValue().ToUpper() + ", " + BalanceSheetSummary.GetValue().ToUpper() + ", " + CustomerBalanceSummary.GetValue().ToUpper() + ", " + ExpenseByVendorSummary.GetValue().ToUpper() + ", " + IncomeByCustomerSummary.GetValue().ToUpper() + ", " + InventoryStockStatusByItem.GetValue().ToUpper() + ", " + InventoryStockStatusByVendor.GetValue().ToUpper() + ", " + IncomeTaxSummary.GetValue().ToUpper() + ", " + InventoryValuationSummary.GetValue().ToUpper() + ", " + PhysicalInventoryWorksheet.GetValue().ToUpper() + ", " + ProfitAndLossByClass.GetValue().ToUpper() + ", " + ProfitAndLossByJob.GetValue().ToUpper() + ", " + ProfitAndLossPrevYearComp.GetValue().ToUpper() + ", " + ProfitAndLossStandard.GetValue().ToUpper() + ", " + ProfitAndLossYTDComp.GetValue().ToUpper() + ", " + PurchaseByItemSummary.GetValue().ToUpper() + ", " + PurchaseByVendorSummary.GetValue().ToUpper() + ", " + SalesByCustomerSummary.GetValue().ToUpper() + ", " + SalesByItemSummary.GetValue().ToUpper() + ", " + SalesByRepSummary.GetValue().ToUpper() + ", " + SalesTaxLiability.GetValue().ToUpper() + ", " + SalesTaxRevenueSummary.GetValue().ToUpper() + ", " + TrialBalance.GetValue().ToUpper() + ", " + VendorBalanceSummary.GetValue().ToUpper());
        /// <summary>
        /// Starts empty, but the constructor always replaces it with the argument.
        /// </summary>
        private string name = "";

        /// <summary>
        /// Private, so no code outside the class can add a 26th value that Parse and allNames would
        /// not include.
        /// </summary>
        private GeneralSummaryReportType(string value) : base("GeneralSummaryReportType", value)
        {
            this.name = value;
        }

        public string GetValue()
        {
            return this.name;
        }

        /// <summary>
        /// Returns one of the 25 shared instances or throws; it never returns null and never builds
        /// a new object.
        /// </summary>
        public static GeneralSummaryReportType Parse(string value)
        {
            // Null is rejected first, because value.ToLower would otherwise throw a
            // NullReferenceException instead of the ProviderException callers get for bad input.
            if (value == null)
            {
                throw new ProviderException("Parsing GeneralSummaryReportType error. The value cannot be null.");
            }
            // The input is lowered once and each candidate is lowered per check, so case is
            // ignored on both sides: "trialbalance", "TRIALBALANCE" and "TrialBalance" all return
            // TrialBalance. Whitespace is kept, so " TrialBalance" matches nothing.
            string str = value.ToLower();
            if (BalanceSheetPrevYearComp.GetValue().ToLower().Equals(str))
            {
                return BalanceSheetPrevYearComp;
            }
            if (BalanceSheetStandard.GetValue().ToLower().Equals(str))
            {
                return BalanceSheetStandard;
            }
            if (BalanceSheetSummary.GetValue().ToLower().Equals(str))
            {
                return BalanceSheetSummary;
            }
            if (CustomerBalanceSummary.GetValue().ToLower().Equals(str))
            {
                return CustomerBalanceSummary;
            }
            if (ExpenseByVendorSummary.GetValue().ToLower().Equals(str))
            {
                return ExpenseByVendorSummary;
            }
            if (IncomeByCustomerSummary.GetValue().ToLower().Equals(str))
            {
                return IncomeByCustomerSummary;
            }
            if (InventoryStockStatusByItem.GetValue().ToLower().Equals(str))
            {
                return InventoryStockStatusByItem;
            }
            if (InventoryStockStatusByVendor.GetValue().ToLower().Equals(str))
            {
                return InventoryStockStatusByVendor;
            }
            if (IncomeTaxSummary.GetValue().ToLower().Equals(str))
            {
                return IncomeTaxSummary;
            }
            if (InventoryValuationSummary.GetValue().ToLower().Equals(str))
            {
                return InventoryValuationSummary;
            }
            if (PhysicalInventoryWorksheet.GetValue().ToLower().Equals(str))
            {
                return PhysicalInventoryWorksheet;
            }
            if (ProfitAndLossByClass.GetValue().ToLower().Equals(str))
            {
                return ProfitAndLossByClass;
            }
            if (ProfitAndLossByJob.GetValue().ToLower().Equals(str))
            {
                return ProfitAndLossByJob;
            }
            if (ProfitAndLossPrevYearComp.GetValue().ToLower().Equals(str))
            {
                return ProfitAndLossPrevYearComp;
            }
            if (ProfitAndLossStandard.GetValue().ToLower().Equals(str))
            {
                return ProfitAndLossStandard;
            }
            // "ProfitAndLossYTDComp" passes fifteen earlier checks before it matches here, so
            // lookup cost grows with the position in this chain.
            if (ProfitAndLossYTDComp.GetValue().ToLower().Equals(str))
            {
                return ProfitAndLossYTDComp;
            }
            if (PurchaseByItemSummary.GetValue().ToLower().Equals(str))
            {
                return PurchaseByItemSummary;
            }
            if (PurchaseByVendorSummary.GetValue().ToLower().Equals(str))
            {
                return PurchaseByVendorSummary;
            }
            if (SalesByCustomerSummary.GetValue().ToLower().Equals(str))
            {
                return SalesByCustomerSummary;
            }
            if (SalesByItemSummary.GetValue().ToLower().Equals(str))
            {
                return SalesByItemSummary;
            }
            if (SalesByRepSummary.GetValue().ToLower().Equals(str))
            {
                return SalesByRepSummary;
            }
            if (SalesTaxLiability.GetValue().ToLower().Equals(str))
            {
                return SalesTaxLiability;
            }
            if (SalesTaxRevenueSummary.GetValue().ToLower().Equals(str))
            {
                return SalesTaxRevenueSummary;
            }
            if (TrialBalance.GetValue().ToLower().Equals(str))
            {
                return TrialBalance;
            }
            // The negated test makes this last branch both the final match and the error path: "",
            // "Trial Balance" and any other unknown text end here. The message quotes the original
            // value, not the lowered copy.
            if (!VendorBalanceSummary.GetValue().ToLower().Equals(str))
            {
                throw new ProviderException("Parsing GeneralSummaryReportType error. The value[" + value + "] is not recognized as a valid value.");
            }
            return VendorBalanceSummary;
        }

        /// <summary>
        /// Returns the same cached string on every call; nothing recomputes it.
        /// </summary>
        public static string GetAllNames()
        {
            return allNames;
        }
    }
}
