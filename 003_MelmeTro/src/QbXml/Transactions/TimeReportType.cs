/*
 * Holds the four time report names as shared XmlSection instances tagged "TimeReportType". Parse
 * compares lowered input against each name in declaration order, returning the shared instance or
 * throwing ProviderException, and GetAllNames returns the upper-case list built at type
 * initialization.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class TimeReportType : XmlSection
    {
        public static readonly TimeReportType TimeByItem = new TimeReportType("TimeByItem");
        public static readonly TimeReportType TimeByJobDetail = new TimeReportType("TimeByJobDetail");
        public static readonly TimeReportType TimeByJobSummary = new TimeReportType("TimeByJobSummary");
        public static readonly TimeReportType TimeByName = new TimeReportType("TimeByName");
        /// <summary>
        /// Built after the four fields, which static initialization order requires; it reads
        /// "TIMEBYITEM, TIMEBYJOBDETAIL, TIMEBYJOBSUMMARY, TIMEBYNAME".
        /// </summary>
        private static readonly string allNames = (TimeByItem.GetValue().ToUpper() + ", " + TimeByJobDetail.GetValue().ToUpper() + ", " + TimeByJobSummary.GetValue().ToUpper() + ", " + TimeByName.GetValue().ToUpper());
        private string name = "";

        private TimeReportType(string value) : base("TimeReportType", value)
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

        public static TimeReportType Parse(string value)
        {
            if (value == null)
            {
                throw new ProviderException("TimeReportType parsing error. The value cannot be null.");
            }
            // "timebyname" matches on the last check; "TimeByJob" alone matches no name and
            // throws, since whole names are compared.
            string str = value.ToLower();
            if (TimeByItem.GetValue().ToLower().Equals(str))
            {
                return TimeByItem;
            }
            if (TimeByJobDetail.GetValue().ToLower().Equals(str))
            {
                return TimeByJobDetail;
            }
            if (TimeByJobSummary.GetValue().ToLower().Equals(str))
            {
                return TimeByJobSummary;
            }
            // Negated so that unmatched text throws here, while a match on the last name falls
            // through to the return.
            if (!TimeByName.GetValue().ToLower().Equals(str))
            {
                throw new ProviderException("TimeReportType parsing error. The value [" + value + "] is not recognized as a valid value.");
            }
            return TimeByName;
        }
    }
}
