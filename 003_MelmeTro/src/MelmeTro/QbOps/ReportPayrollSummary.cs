/*
 * Runs a QuickBooks payroll summary report query and describes the parameters it accepts. Exec
 * reads the reporttype input into the QBType field, keeping EmployeeEarningsSummary when that
 * input is null or empty, then calls the inherited SendRequest without setting any other state.
 * The Report base reaches this class through two overrides: GetReportName returns a fixed query
 * name, and GetRawXmlCore writes QBType into a builder. Info returns an rsb:info description of
 * the accepted inputs with their values and defaults, followed by the row outputs.
 */
using System;
using MelmeTro;
using QbXml.Transactions;
namespace MelmeTro.QbOps
{
    /// <summary>
    /// The only state added to Report is the QBType field. Unlike ReportPayrollDetail, this Exec
    /// assigns no asOfFilter, so that field is whatever the base holds.
    /// </summary>
    public class ReportPayrollSummary : Report, RSBOperation
    {
        #region RSBOperation Members
        /// <summary>
        /// The parse comes before SendRequest, so anything SendRequest builds through GetRawXmlCore
        /// sees this call's report type instead of the previous or the default one.
        /// </summary>
        public void Exec(RSBContext rsbContext)
        {
            string reportType = rsbContext.GetInput("reporttype");

            // A null or empty reporttype leaves QBType as it is. Nothing resets the field, so a
            // second Exec on the same instance without reporttype reuses the type from the first
            // call, not EmployeeEarningsSummary.
            if (!String.IsNullOrEmpty(reportType))
                QBType = PayrollSummaryReportType.Parse(reportType);

            this.SendRequest(rsbContext);
        }

        /// <summary>
        /// Builds the description by appending fragments in a fixed order. Each input is written as
        /// name=, then the name padded with trailing spaces, then its attributes and a closing
        /// fragment. The closing rsb:info tag must stay last, after every input and output.
        /// </summary>
        public string Info()
        {
            InfoBuilder desc = new InfoBuilder();
            desc.Append("<rsb:info desc='Generates the QuickBooks payroll summary reports.'>");
            desc.Append(QBBase.NS);
            // The shared QBBase.NS and QBBase.QBBasic fragments follow the opening tag and come
            // before any input specific to this report.
            desc.Append(QBBase.QBBasic);
            desc.Append("<input name=");
            //reportinformation
            desc.Append("reporttype                ");
            desc.Append(" desc='The type of the report.'  values='");
            desc.Append(PayrollSummaryReportType.GetAllNames());
            desc.Append("' default='");
            // This default and the QBType initializer both name EmployeeEarningsSummary. Change
            // the two together, or Info will advertise a default that Exec never falls back to.
            desc.Append(PayrollSummaryReportType.EmployeeEarningsSummary.GetValue().ToUpper());
            desc.Append("' req='true'/>");

            desc.Append("<input name=");
            desc.Append("reportperiod              ");
            desc.Append(" desc='");
            // reportperiod has no values list; only the fromdate:todate format is documented, and
            // either end may be left empty.
            desc.Append("Report date range in the format (fromdate:todate), and either value may be omitted for an open ended range (e.g. 2009-12-25:). Supported date format: yyyy-MM-dd.");
            desc.Append("' />");

            desc.Append("<input name=");
            desc.Append("reportdaterangemacro      ");
            desc.Append(" desc='Use a predefined date range.' values='");
            desc.Append(DateMacroType.GetValidValues());
            desc.Append("' default='");
            desc.Append(DateMacroType.All.GetValue().ToUpper());
            desc.Append("' />");

            desc.Append("<input name=");
            desc.Append("accounttype               ");
            desc.Append(" desc='Allows the user to query for a specified account type.'  values='");
            desc.Append(AccountTypeFilterType.GetValidValues());
            desc.Append("' default='");
            desc.Append(AccountTypeFilterType.None.GetValue().ToUpper());
            desc.Append("' />");

            // accountlisttype, entitylisttype, itemlisttype and classlisttype each pair with a
            // matching lists input. All four take their values and their FullName default from
            // ListElementType.
            desc.Append("<input name=");
            desc.Append("accountlisttype           ");
            desc.Append(" desc='Allows the user to query for specific list elements.'   values='");
            desc.Append(ListElementType.GetValidValues());
            desc.Append("' default='");
            desc.Append(ListElementType.FullName.GetValue().ToUpper());
            desc.Append("'/>");

            desc.Append("<input name=");
            desc.Append("accountlists              ");
            desc.Append(" desc='The list elements to report on. For LISTIDLIST and FULLNAMELIST, use a comma-separated list.'/>");

            desc.Append("<input name=");
            //namereportquery
            desc.Append("entitytype                ");
            desc.Append(" desc='Allows the user to query for a specified name type.'  values='");
            desc.Append(EntityTypeFilterType.GetValidValues());
            desc.Append("' default='");
            desc.Append(EntityTypeFilterType.None.GetValue().ToUpper());
            desc.Append("' />");

            desc.Append("<input name=");
            desc.Append("entitylisttype            ");
            desc.Append(" desc='Allows the user to query for specific list elements.'  values='");
            desc.Append(ListElementType.GetValidValues());
            desc.Append("' default='");
            desc.Append(ListElementType.FullName.GetValue().ToUpper());
            desc.Append("' />");

            desc.Append("<input name=");
            desc.Append("entitylists               ");
            desc.Append(" desc='The list elements to report on. For LISTIDLIST and FULLNAMELIST, use a comma-separated list.' />");


            // The item, detaillevel and postingstatus inputs use GetAllNames and GetName, while
            // the account and entity inputs use GetValidValues and GetValue. A new input should
            // follow whichever accessors its own type uses.
            desc.Append("<input name=");
            //itemreport
            desc.Append("itemtype                  ");
            desc.Append(" desc='Allows the user to query for a specified item type.'  values='");
            desc.Append(ItemTypeFilterValue.GetAllNames());
            desc.Append("' default='");
            desc.Append(ItemTypeFilterValue.None.GetName().ToUpper());
            desc.Append("' />");

            desc.Append("<input name=");
            desc.Append("itemlisttype              ");
            desc.Append(" desc='Allows the user to query for specific list elements.'  values='");
            desc.Append(ListElementType.GetValidValues());
            desc.Append("' default='");
            desc.Append(ListElementType.FullName.GetValue().ToUpper());
            desc.Append("' />");

            desc.Append("<input name=");
            desc.Append("itemlists                 ");
            desc.Append(" desc='The list elements to report on. For LISTIDLIST and FULLNAMELIST, use a comma-separated list.'/>");

            desc.Append("<input name=");
            //classreport
            desc.Append("classlisttype             ");
            desc.Append(" desc='Allows the user to query for a specified class.'  values='");
            desc.Append(ListElementType.GetValidValues());
            desc.Append("' default='");
            desc.Append(ListElementType.FullName.GetValue().ToUpper());
            desc.Append("' />");

            desc.Append("<input name=");
            desc.Append("classlists                ");
            desc.Append(" desc='The list elements to report on. For LISTIDLIST and FULLNAMELIST, use a comma-separated list.'/>");

            desc.Append("<input name=");
            //customreport
            desc.Append("modifieddaterange         ");
            desc.Append(" desc='");
            desc.Append("Modified date range in the format (fromdate:todate), and either value may be omitted for an open ended range (e.g. 2009-12-25:). Supported date format: yyyy-MM-dd.");
            desc.Append("' />");

            desc.Append("<input name=");
            desc.Append("modifieddaterangemacro    ");
            desc.Append(" desc='Use a predefined modified date range.' values='");
            desc.Append(DateMacroType.GetValidValues());
            desc.Append("' default='");
            desc.Append(DateMacroType.All.GetValue().ToUpper());
            desc.Append("' />");

            desc.Append("<input name=");
            desc.Append("detaillevel               ");
            desc.Append(" desc='The level of detail to include in the report.'  values='");
            desc.Append(ReportDetailLevelFilterValue.GetAllNames());
            desc.Append("' default='");
            desc.Append(ReportDetailLevelFilterValue.All.GetName().ToUpper());
            desc.Append("'/>");

            desc.Append("<input name=");
            // summarizecolumnsby, includesubcolumns, reportcalendar, returnrows and returncolumns
            // take the place of the summarizerowsby, includecolumn#, includeaccounts and
            // reportasof inputs that ReportPayrollDetail lists.
            desc.Append("summarizecolumnsby        ");
            // The attribute is single-quoted, so the apostrophe in "report's" is written as &apos;.
            // &apos; is what keeps a quote inside a single-quoted attribute.
            desc.Append(" desc='SummarizeColumnsBy determines which data the report calculates and how the columns will be labeled across the top of the report. For example, if you set the value to TwoWeek, the report&apos;s column labels might be Feb 10-23, 02, Feb 24-Mar9, 02, and so on.'  values='");
            // Values for summarizecolumnsby come from SummarizeColumnsFilter.GetAllNames.
            desc.Append(SummarizeColumnsFilter.GetAllNames());
            desc.Append("' default='");
            desc.Append(SummarizeRowsByValue.None.GetName().ToUpper());
            desc.Append("' />");

            desc.Append("<input name=");
            //customcolumns
            desc.Append("includesubcolumns         ");
            // includesubcolumns has no backing type: its TRUE,FALSE values and FALSE default are
            // literal text, so any change to them has to be made here by hand.
            desc.Append(" desc='Determines whether to include any subcolumn information.' values='TRUE,FALSE' default='FALSE'/>");

            
            desc.Append("<input name=");
            //reportasof
            desc.Append("reportcalendar            ");
            desc.Append(" desc='Specifies the type of year that will be used for this report.' values='");
            desc.Append(ReportCalendar.GetAllNames());
            desc.Append("' default='");
            // reportcalendar defaults to ReportCalendar.None, taken from GetValue and upper-cased
            // like the other defaults.
            desc.Append(ReportCalendar.None.GetValue().ToUpper());
            desc.Append("' />");

            desc.Append("<input name=");
            desc.Append("returnrows                ");
            desc.Append(" desc='Specifies whether you want the report to include only rows with active information, only rows with nonzero values, or all rows regardless of their content or active status.' values='");
            // returnrows and returncolumns both draw their values and their None default from
            // ReturnColumnsRowsType. A change to that type alters both inputs at once.
            desc.Append(ReturnColumnsRowsType.GetAllNames());
            desc.Append("' default='");
            desc.Append(ReturnColumnsRowsType.None.GetValue().ToUpper());
            desc.Append("' />");

            desc.Append("<input name=");
            desc.Append("returncolumns             ");
            desc.Append(" desc='Specifies whether you want the report to include only columns with active information, only columns with nonzero values, or all columns regardless of their content or active status.' values='");
            desc.Append(ReturnColumnsRowsType.GetAllNames());
            desc.Append("' default='");
            desc.Append(ReturnColumnsRowsType.None.GetValue().ToUpper());
            desc.Append("' />");

            desc.Append("<input name=");
            desc.Append("postingstatus             ");
            desc.Append(" desc='Allows you to query for posting reports, non-posting reports, or reports that are either one.'  values='");
            desc.Append(ReportPostingStatusFilterValue.GetAllNames());
            desc.Append("' default='");
            // postingstatus defaults to Either and is the last input; the outputs begin right
            // after it.
            desc.Append(ReportPostingStatusFilterValue.Either.GetName().ToUpper());
            desc.Append("'/>");

            //common outputs
            desc.Append("<output name=");
            // Only rowtype and column_value# are declared as outputs, matching the list in
            // ReportPayrollDetail.
            desc.Append("rowtype                  ");
            desc.Append(" desc='The type of row being output. For example, TitleRow, TextRow, DataRow, SubtotalRow, or TotalRow.' />");
            desc.Append("<output name=");
            desc.Append("column_value#            ");
            desc.Append(" desc='The data in this cell of the report.' />");
            desc.Append("</rsb:info>");
            
            return desc.ToString();
        }

        protected override void GetRawXmlCore(InfoBuilder sb)
        {
            // Delegates entirely to QBType.Write, so the fragment it writes depends only on the
            // report type Exec left in the field.
            QBType.Write(sb);
        }

        protected override string GetReportName()
        {
            // Fixed for all PayrollSummaryReportType values; within this class only GetRawXmlCore
            // distinguishes one summary report from another.
            string reportType = "PayrollSummaryReportQuery";
            return reportType;
        }

        #endregion

        /// <summary>
        /// Starts as EmployeeEarningsSummary, the same default Info advertises, and changes only
        /// when Exec parses a non-empty reporttype.
        /// </summary>
        PayrollSummaryReportType QBType = PayrollSummaryReportType.EmployeeEarningsSummary;
    }
}
