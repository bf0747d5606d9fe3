/*
 * Holds the five payroll detail report names as shared XmlSection instances tagged
 * "PayrollDetailReportType". Parse compares lowered input against each name and returns the
 * matching field or throws ProviderException; GetAllNames returns the upper-case list cached at
 * type initialization.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class PayrollDetailReportType : XmlSection
    {
        public static readonly PayrollDetailReportType EmployeeStateTaxesDetail = new PayrollDetailReportType("EmployeeStateTaxesDetail");
        public static readonly PayrollDetailReportType PayrollItemDetail = new PayrollDetailReportType("PayrollItemDetail");
        public static readonly PayrollDetailReportType PayrollReviewDetail = new PayrollDetailReportType("PayrollReviewDetail");
        public static readonly PayrollDetailReportType PayrollTransactionDetail = new PayrollDetailReportType("PayrollTransactionDetail");
        public static readonly PayrollDetailReportType PayrollTransactionsByPayee = new PayrollDetailReportType("PayrollTransactionsByPayee");
        /// <summary>
        /// Placed after the five fields so that all of them exist when it is built; it reads
        /// "EMPLOYEESTATETAXESDETAIL, PAYROLLITEMDETAIL, PAYROLLREVIEWDETAIL,
        /// PAYROLLTRANSACTIONDETAIL, PAYROLLTRANSACTIONSBYPAYEE".
        /// </summary>
        private static readonly string allNames = (EmployeeStateTaxesDetail.GetValue().ToUpper() + ", " + PayrollItemDetail.GetValue().ToUpper() + ", " + PayrollReviewDetail.GetValue().ToUpper() + ", " + PayrollTransactionDetail.GetValue().ToUpper() + ", " + PayrollTransactionsByPayee.GetValue().ToUpper());
        private string name = "";

        /// <summary>
        /// Internal rather than private, so other code in the assembly can build further instances;
        /// Parse still only returns the five shared fields, and those extra instances do not appear
        /// in allNames.
        /// </summary>
        internal PayrollDetailReportType(string value) : base("PayrollDetailReportType", value)
        {
            this.name = value;
        }

        public string GetValue()
        {
            return this.name;
        }

        public static PayrollDetailReportType Parse(string value)
        {
            if (value == null)
            {
                throw new ProviderException("PayrollDetailReportType parsing error. The value cannot be null.");
            }
            // Case is ignored on both sides: "PAYROLLITEMDETAIL" returns PayrollItemDetail on the
            // second check, while null, empty or padded text never matches.
            string str = value.ToLower();
            if (EmployeeStateTaxesDetail.GetValue().ToLower().Equals(str))
            {
                return EmployeeStateTaxesDetail;
            }
            if (PayrollItemDetail.GetValue().ToLower().Equals(str))
            {
                return PayrollItemDetail;
            }
            if (PayrollReviewDetail.GetValue().ToLower().Equals(str))
            {
                return PayrollReviewDetail;
            }
            if (PayrollTransactionDetail.GetValue().ToLower().Equals(str))
            {
                return PayrollTransactionDetail;
            }
            // The last name is tested negated, so unmatched text throws here instead of falling
            // off the end.
            if (!PayrollTransactionsByPayee.GetValue().ToLower().Equals(str))
            {
                throw new ProviderException("PayrollDetailReportType parsing error. The value [" + value + "] is not recognized as a valid value.");
            }
            return PayrollTransactionsByPayee;
        }

        public static string GetAllNames()
        {
            return allNames;
        }
    }
}
