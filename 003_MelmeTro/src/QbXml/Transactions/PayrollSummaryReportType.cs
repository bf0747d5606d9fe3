/*
 * Covers the three payroll summary report names as shared XmlSection instances tagged
 * "PayrollSummaryReportType". Parse maps text to one of them regardless of case or throws
 * ProviderException, and GetAllNames returns their upper-case list, built once.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class PayrollSummaryReportType : XmlSection
    {
        public static readonly PayrollSummaryReportType EmployeeEarningsSummary = new PayrollSummaryReportType("EmployeeEarningsSummary");
        public static readonly PayrollSummaryReportType PayrollLiabilityBalances = new PayrollSummaryReportType("PayrollLiabilityBalances");
        public static readonly PayrollSummaryReportType PayrollSummary = new PayrollSummaryReportType("PayrollSummary");
        /// <summary>
        /// Built after the three fields, which static initialization order requires; it gives
        /// "EMPLOYEEEARNINGSSUMMARY, PAYROLLLIABILITYBALANCES, PAYROLLSUMMARY".
        /// </summary>
        private static readonly string allNames = (EmployeeEarningsSummary.GetValue().ToUpper() + ", " + PayrollLiabilityBalances.GetValue().ToUpper() + ", " + PayrollSummary.GetValue().ToUpper());
        private string name = "";

        private PayrollSummaryReportType(string value) : base("PayrollSummaryReportType", value)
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

        public static PayrollSummaryReportType Parse(string value)
        {
            if (value == null)
            {
                throw new ProviderException("PayrollSummaryReportType parsing error. The value cannot be null.");
            }
            // "payrollsummary" passes the first two checks and matches at the end; "Payroll
            // Summary" with a space throws.
            string str = value.ToLower();
            if (EmployeeEarningsSummary.GetValue().ToLower().Equals(str))
            {
                return EmployeeEarningsSummary;
            }
            if (PayrollLiabilityBalances.GetValue().ToLower().Equals(str))
            {
                return PayrollLiabilityBalances;
            }
            // This negated check is both the third match and the rejection path for unknown text.
            if (!PayrollSummary.GetValue().ToLower().Equals(str))
            {
                throw new ProviderException("PayrollSummaryReportType parsing error. The value [" + value + "] is not recognized as a valid value.");
            }
            return PayrollSummary;
        }
    }
}
