/*
 * Represents the report calendar choices as shared XmlSection instances tagged "ReportCalendar",
 * with None meaning no calendar is set. Parse maps text to an instance regardless of case,
 * GetAllNames lists them, and IsEnabled separates None from the real choices.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class ReportCalendar : XmlSection
    {
        public static readonly ReportCalendar CalendarYear = new ReportCalendar("CalendarYear");
        public static readonly ReportCalendar FiscalYear = new ReportCalendar("FiscalYear");
        public static readonly ReportCalendar TaxYear = new ReportCalendar("TaxYear");
        public static readonly ReportCalendar None = new ReportCalendar("None");
        /// <summary>
        /// Puts None first, giving "NONE, CALENDARYEAR, FISCALYEAR, TAXYEAR"; it must stay below
        /// all four fields.
        /// </summary>
        private static readonly string allNames = (None.GetValue().ToUpper() + ", " + CalendarYear.GetValue().ToUpper() + ", " + FiscalYear.GetValue().ToUpper() + ", " + TaxYear.GetValue().ToUpper());
        private string name = "";

        /// <summary>
        /// Internal, so code elsewhere in the assembly can create instances beyond the four that
        /// Parse returns.
        /// </summary>
        internal ReportCalendar(string value) : base("ReportCalendar", value)
        {
            this.name = value;
        }

        public string GetValue()
        {
            return this.name;
        }

        public static ReportCalendar Parse(string value)
        {
            if (value == null)
            {
                throw new ProviderException("ReportCalendar parsing error. The value cannot be null.");
            }
            // "fiscalyear" returns FiscalYear; empty text matches no name and throws, so it does
            // not map to None.
            string str = value.ToLower();
            if (None.GetValue().ToLower().Equals(str))
            {
                return None;
            }
            if (CalendarYear.GetValue().ToLower().Equals(str))
            {
                return CalendarYear;
            }
            if (FiscalYear.GetValue().ToLower().Equals(str))
            {
                return FiscalYear;
            }
            if (!TaxYear.GetValue().ToLower().Equals(str))
            {
                throw new ProviderException("ReportCalendar parsing error. The value [" + value + "] is not recognized as a valid value.");
            }
            return TaxYear;
        }

        public static string GetAllNames()
        {
            return allNames;
        }

        /// <summary>
        /// Compares against the shared None field, which is the instance Parse returns for "none".
        /// </summary>
        public override bool IsEnabled()
        {
            return (this != None);
        }
    }
}
