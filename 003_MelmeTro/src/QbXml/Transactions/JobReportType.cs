/*
 * Holds the six job report names as shared XmlSection instances tagged "JobReportType", each with
 * its name as value. Parse lowers the input and compares it against each name in turn, returning
 * the shared instance or throwing ProviderException. GetAllNames returns a list that is built once
 * at type initialization. The private constructor keeps these six fields as the complete set.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class JobReportType : XmlSection
    {
        public static readonly JobReportType ItemEstimatesVsActuals = new JobReportType("ItemEstimatesVsActuals");
        public static readonly JobReportType ItemProfitability = new JobReportType("ItemProfitability");
        public static readonly JobReportType JobEstimatesVsActualsDetail = new JobReportType("JobEstimatesVsActualsDetail");
        public static readonly JobReportType JobEstimatesVsActualsSummary = new JobReportType("JobEstimatesVsActualsSummary");
        public static readonly JobReportType JobProfitabilityDetail = new JobReportType("JobProfitabilityDetail");
        public static readonly JobReportType JobProfitabilitySummary = new JobReportType("JobProfitabilitySummary");
        /// <summary>
        /// Has to come after the six fields, since static initializers run in text order; it gives
        /// "ITEMESTIMATESVSACTUALS, ITEMPROFITABILITY, JOBESTIMATESVSACTUALSDETAIL,
        /// JOBESTIMATESVSACTUALSSUMMARY, JOBPROFITABILITYDETAIL, JOBPROFITABILITYSUMMARY".
        /// </summary>
        private static readonly string allNames = (ItemEstimatesVsActuals.GetValue().ToUpper() + ", " + ItemProfitability.GetValue().ToUpper() + ", " + JobEstimatesVsActualsDetail.GetValue().ToUpper() + ", " + JobEstimatesVsActualsSummary.GetValue().ToUpper() + ", " + JobProfitabilityDetail.GetValue().ToUpper() + ", " + JobProfitabilitySummary.GetValue().ToUpper());
        private string name = "";

        /// <summary>
        /// Stores the same string in name that it hands to the base as value; GetValue reads it
        /// back.
        /// </summary>
        private JobReportType(string value) : base("JobReportType", value)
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

        public static JobReportType Parse(string value)
        {
            // Guards ToLower below, so null gives a ProviderException rather than a
            // NullReferenceException.
            if (value == null)
            {
                throw new ProviderException("JobReportType parsing error. The value cannot be null.");
            }
            // "jobprofitabilitydetail" matches on the fifth check; "JobProfitability" alone
            // matches no name and throws, since whole names are compared, not prefixes.
            string str = value.ToLower();
            if (ItemEstimatesVsActuals.GetValue().ToLower().Equals(str))
            {
                return ItemEstimatesVsActuals;
            }
            if (ItemProfitability.GetValue().ToLower().Equals(str))
            {
                return ItemProfitability;
            }
            if (JobEstimatesVsActualsDetail.GetValue().ToLower().Equals(str))
            {
                return JobEstimatesVsActualsDetail;
            }
            if (JobEstimatesVsActualsSummary.GetValue().ToLower().Equals(str))
            {
                return JobEstimatesVsActualsSummary;
            }
            if (JobProfitabilityDetail.GetValue().ToLower().Equals(str))
            {
                return JobProfitabilityDetail;
            }
            // Text not equal to the last name is rejected here; the message keeps the caller's
            // original casing.
            if (!JobProfitabilitySummary.GetValue().ToLower().Equals(str))
            {
                throw new ProviderException("JobReportType parsing error. The value [" + value + "] is not recognized as a valid value.");
            }
            return JobProfitabilitySummary;
        }
    }
}
