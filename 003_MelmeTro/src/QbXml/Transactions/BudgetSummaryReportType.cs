/*
 * Holds the five budget summary report names as shared XmlSection instances tagged
 * "BudgetSummaryReportType", each carrying its name as value. Parse lowers the input and tests it
 * against each name in declaration order, returning the shared instance on a match and throwing
 * ProviderException otherwise. GetAllNames returns a list that is built once, when the type
 * initializes. No instance can be added from outside, because the constructor is private.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class BudgetSummaryReportType : XmlSection
    {
        public static readonly BudgetSummaryReportType BalanceSheetBudgetOverview = new BudgetSummaryReportType("BalanceSheetBudgetOverview");
        public static readonly BudgetSummaryReportType BalanceSheetBudgetVsActual = new BudgetSummaryReportType("BalanceSheetBudgetVsActual");
        public static readonly BudgetSummaryReportType ProfitAndLossBudgetOverview = new BudgetSummaryReportType("ProfitAndLossBudgetOverview");
        public static readonly BudgetSummaryReportType ProfitAndLossBudgetPerformance = new BudgetSummaryReportType("ProfitAndLossBudgetPerformance");
        public static readonly BudgetSummaryReportType ProfitAndLossBudgetVsActual = new BudgetSummaryReportType("ProfitAndLossBudgetVsActual");
        /// <summary>
        /// Must follow the five fields, because static initializers run top to bottom and earlier
        /// fields would still be null; it yields "BALANCESHEETBUDGETOVERVIEW,
        /// BALANCESHEETBUDGETVSACTUAL, PROFITANDLOSSBUDGETOVERVIEW, PROFITANDLOSSBUDGETPERFORMANCE,
        /// PROFITANDLOSSBUDGETVSACTUAL".
        /// </summary>
        private static readonly string allNames = (BalanceSheetBudgetOverview.GetValue().ToUpper() + ", " + BalanceSheetBudgetVsActual.GetValue().ToUpper() + ", " + ProfitAndLossBudgetOverview.GetValue().ToUpper() + ", " + ProfitAndLossBudgetPerformance.GetValue().ToUpper() + ", " + ProfitAndLossBudgetVsActual.GetValue().ToUpper());
        private string name = "";

        private BudgetSummaryReportType(string value) : base("BudgetSummaryReportType", value)
        {
            this.name = value;
        }

        public string GetValue()
        {
            return this.name;
        }

        public static string GetAllNames()
        {
            return allNames;
        }

        public static BudgetSummaryReportType Parse(string value)
        {
            // Checked first so that a null input gives a ProviderException rather than failing on
            // ToLower.
            if (value == null)
            {
                throw new ProviderException("BudgetSummaryReportType parsing error. The value cannot be null.");
            }
            // Case is ignored on both sides: "PROFITANDLOSSBUDGETOVERVIEW" returns
            // ProfitAndLossBudgetOverview after three checks; an empty or padded string matches
            // nothing.
            string str = value.ToLower();
            if (BalanceSheetBudgetOverview.GetValue().ToLower().Equals(str))
            {
                return BalanceSheetBudgetOverview;
            }
            if (BalanceSheetBudgetVsActual.GetValue().ToLower().Equals(str))
            {
                return BalanceSheetBudgetVsActual;
            }
            if (ProfitAndLossBudgetOverview.GetValue().ToLower().Equals(str))
            {
                return ProfitAndLossBudgetOverview;
            }
            if (ProfitAndLossBudgetPerformance.GetValue().ToLower().Equals(str))
            {
                return ProfitAndLossBudgetPerformance;
            }
            // The final name is tested with a negated check, so this branch serves both as the
            // last match and as the rejection of unknown text.
            if (!ProfitAndLossBudgetVsActual.GetValue().ToLower().Equals(str))
            {
                throw new ProviderException("BudgetSummaryReportType parsing error. The value [" + value + "] is not recognized as a valid value.");
            }
            return ProfitAndLossBudgetVsActual;
        }
    }
}
