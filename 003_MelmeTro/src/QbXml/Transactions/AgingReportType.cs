/*
 * Models the five aging report names as shared XmlSection instances, each built with the tag
 * "AgingReportType" and its own name as value. Parse maps text to one of these instances
 * regardless of case, and GetAllNames returns a cached, comma-separated, upper-case list of them.
 * The constructor is private, so these five fields are the whole set, and a parsed value is the
 * same object as its field.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class AgingReportType : XmlSection
    {
        public static readonly AgingReportType ApAgingDetail = new AgingReportType("APAgingDetail");
        public static readonly AgingReportType ApAgingSummary = new AgingReportType("APAgingSummary");
        public static readonly AgingReportType ArAgingDetail = new AgingReportType("ARAgingDetail");
        public static readonly AgingReportType ArAgingSummary = new AgingReportType("ARAgingSummary");
        public static readonly AgingReportType CollectionsReport = new AgingReportType("CollectionsReport");
        /// <summary>
        /// Static initializers run in text order, so this line must stay below the five instances;
        /// placed above them, it would call GetValue on null and the type would fail to initialize.
        /// The result reads "APAGINGDETAIL, APAGINGSUMMARY, ARAGINGDETAIL, ARAGINGSUMMARY,
        /// COLLECTIONSREPORT".
        /// </summary>
        private static readonly string allNames = (ApAgingDetail.GetValue().ToUpper() + ", " + ApAgingSummary.GetValue().ToUpper() + ", " + ArAgingDetail.GetValue().ToUpper() + ", " + ArAgingSummary.GetValue().ToUpper() + ", " + CollectionsReport.GetValue().ToUpper());
        private string name = "";

        private AgingReportType(string value) : base("AgingReportType", value)
        {
            this.name = value;
        }

        public string GetValue()
        {
            return this.name;
        }

        public static AgingReportType Parse(string value)
        {
            if (value == null)
            {
                throw new ProviderException("AgingReportType parsing error. The value cannot be null.");
            }
            // Both sides are lowered, so "apagingdetail" and "APAgingDetail" both return
            // ApAgingDetail; whitespace is not trimmed, so " APAgingDetail" and "" throw.
            string str = value.ToLower();
            if (ApAgingDetail.GetValue().ToLower().Equals(str))
            {
                return ApAgingDetail;
            }
            if (ApAgingSummary.GetValue().ToLower().Equals(str))
            {
                return ApAgingSummary;
            }
            if (ArAgingDetail.GetValue().ToLower().Equals(str))
            {
                return ArAgingDetail;
            }
            if (ArAgingSummary.GetValue().ToLower().Equals(str))
            {
                return ArAgingSummary;
            }
            // The last name doubles as the error path: any text still unmatched here throws.
            if (!CollectionsReport.GetValue().ToLower().Equals(str))
            {
                throw new ProviderException("AgingReportType parsing error. The value [" + value + "] is not recognized as a valid value.");
            }
            return CollectionsReport;
        }

        public static string GetAllNames()
        {
            return allNames;
        }
    }
}
