/*
 * Runs a QuickBooks payroll detail report query and describes the parameters it accepts. Exec
 * reads the reporttype input into the QBType field, keeping EmployeeStateTaxesDetail when that
 * input is null or empty. It then replaces the inherited asOfFilter and calls the inherited
 * SendRequest. The Report base reaches this class through two overrides: GetReportName returns a
 * fixed query name, and GetRawXmlCore writes QBType into a builder. Info returns an rsb:info
 * description that lists each input with its values and default, followed by the row outputs.
 */
using System;
using MelmeTro;
using QbXml.Transactions;
namespace MelmeTro.QbOps
{
    /// <summary>
    /// Adds one piece of state to the Report base, the QBType field; Exec and Info are the public
    /// entry points this class offers through RSBOperation.
    /// </summary>
    public class ReportPayrollDetail : Report, RSBOperation
    {
        #region RSBOperation Members
        /// <summary>
        /// Both QBType and asOfFilter are set before SendRequest is called. Anything SendRequest
        /// builds through GetRawXmlCore therefore sees this call's report type; calling SendRequest
        /// earlier would send the previous or the default type.
        /// </summary>
        public void Exec(RSBContext rsbContext)
        {
            string reportType = rsbContext.GetInput("reporttype");

            // IsNullOrEmpty treats a missing and a blank reporttype the same way, and in both
            // cases QBType keeps its current value. Nothing resets the field, so a later Exec on
            // the same instance without reporttype reuses the type an earlier call parsed, not
            // EmployeeStateTaxesDetail.
            if (!String.IsNullOrEmpty(reportType))
                QBType = PayrollDetailReportType.Parse(reportType);

            // A new AsOfFilter is assigned on every call, built from AsOfDate.DEFAULT and the
            // label ReportOpenBalanceAsOf. Exec itself reads no input for it.
            asOfFilter = new AsOfFilter(AsOfDate.DEFAULT, "ReportOpenBalanceAsOf");

            this.SendRequest(rsbContext);
        }

        /// <summary>
        /// Returns one string built by appending fragments in order. Each input is written as
        /// name=, then the name padded with trailing spaces, then desc and, where present, values,
        /// default and req, and the group's last fragment closes the element. Dropping that last
        /// fragment from a group leaves its element open.
        /// </summary>
        public string Info()
        {
            InfoBuilder desc = new InfoBuilder();
            desc.Append("<rsb:info desc='Generates the QuickBooks payroll reports.'>");
            // The shared QBBase.NS and QBBase.QBBasic fragments go straight after the opening
            // rsb:info tag and before any input specific to this report.
            desc.Append(QBBase.NS);
            desc.Append(QBBase.QBBasic);
            desc.Append("<input name=");
            //reportinformation
            desc.Append("reporttype                ");
            desc.Append(" desc='The type of the report.'  values='");
            desc.Append(PayrollDetailReportType.GetAllNames());
            desc.Append("' default='");
            // The advertised default is the same EmployeeStateTaxesDetail that initializes QBType,
            // upper-cased by ToUpper. If the initializer changes, this line must change with it,
            // or Info will name a default that Exec does not use.
            desc.Append(PayrollDetailReportType.EmployeeStateTaxesDetail.GetValue().ToUpper());
            desc.Append("' req='true'/>");

            // reportperiod has no values list; Info only documents the fromdate:todate format,
            // where either side may be left empty.
            desc.Append("<input name=");
            desc.Append("reportperiod              ");
            desc.Append(" desc='");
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

            // Each of accountlisttype, entitylisttype, itemlisttype and classlisttype pairs with a
            // matching lists input, and all four take their values and their FullName default from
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


			// The item group builds its values with GetAllNames and its default with GetName,
			// while the account and entity groups use GetValidValues and GetValue. A new input
			// should use the accessors its own type uses.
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
			// detaillevel and postingstatus follow the item group's pattern, upper-casing GetName
			// of All and of Either for their defaults.
			desc.Append("detaillevel               ");
			desc.Append(" desc='The level of detail to include in the report.'  values='");
			desc.Append(ReportDetailLevelFilterValue.GetAllNames());
			desc.Append("' default='");
			desc.Append(ReportDetailLevelFilterValue.All.GetName().ToUpper());
			desc.Append("'/>");

			desc.Append("<input name=");
			desc.Append("postingstatus             ");
			desc.Append(" desc='Allows the user to query for posting reports, non-posting reports, or reports that are either one.'  values='");
			desc.Append(ReportPostingStatusFilterValue.GetAllNames());
			desc.Append("' default='");
			desc.Append(ReportPostingStatusFilterValue.Either.GetName().ToUpper());
			desc.Append("'/>");

			desc.Append("<input name=");
            desc.Append("summarizerowsby           ");
			// &apos; is escaped because the attribute is single-quoted. An unescaped apostrophe
			// would end it early.
			desc.Append(" desc='Summarizerowsby (along with includecolumnlist, in most cases) determines what data is calculated for this report and controls how the rows are organized and labeled. For example, if you set the value to Account, the report&apos;s row labels might be \"Checking,\" \"Savings,\" and so on.' values='");
			desc.Append(SummarizeRowsFilter.GetAllNames());
			desc.Append("' default='");
			desc.Append(SummarizeRowsByValue.None.GetName().ToUpper());
			desc.Append("'  />");


			desc.Append("<input name=");
			//customcolumns
			desc.Append("includecolumn#            ");
			desc.Append(" desc='A list of enum values showing which columns you want the report to return.' values='");
			desc.Append(IncludeColumn.GetAllNames());
			desc.Append("' default='");
			desc.Append(IncludeColumn.DEFAULT.GetValue().ToUpper());
			desc.Append("' />");

			desc.Append("<input name=");
			//reportasof
            desc.Append("includeaccounts           ");
			desc.Append(" desc='Indicates whether this report should include all accounts or just those that are currently in use.' values='");
			desc.Append(IncludeAccounts.GetAllNames());
			desc.Append("' default='");
			desc.Append(IncludeAccounts.DEFAULT.GetValue().ToUpper());
			desc.Append("' />");

			// reportasof lists the AsOfDate names and defaults to AsOfDate.DEFAULT, the same value
			// Exec passes to the AsOfFilter it builds.
			desc.Append("<input name=");
            desc.Append("reportasof                ");
			desc.Append(" desc='");
			desc.Append("The report will return open balance information up to the reportopenbalanceasof date.");
			desc.Append("' values='");
			desc.Append(AsOfDate.GetAllNames());
			desc.Append("' default='");
			desc.Append(AsOfDate.DEFAULT.GetValue().ToUpper());
			desc.Append("' /> ");

            //common outputs
			desc.Append("<output name=");
            // Only two outputs are declared, rowtype and column_value#, and both sit inside the
            // same rsb:info element as the inputs.
            desc.Append("rowtype                  ");
			desc.Append(" desc='The type of row being output. For example, TitleRow, TextRow, DataRow, SubtotalRow, or TotalRow.' />");
            desc.Append("<output name=");
            desc.Append("column_value#            ");
            desc.Append(" desc='The data in this cell of the report.' />");
			// The closing tag follows every input and output, so any new element must be appended
			// above it.
			desc.Append("</rsb:info>");
            
            return desc.ToString();
        }

        /// <summary>
        /// The whole body delegates to QBType.Write, so what it writes depends only on the report
        /// type held when it runs.
        /// </summary>
        protected override void GetRawXmlCore(InfoBuilder sb)
        {
            QBType.Write(sb);
        }

        protected override string GetReportName()
        {
            // The name is fixed: every PayrollDetailReportType sends the same query name, and
            // within this class only GetRawXmlCore tells the types apart.
            string reportType = "PayrollDetailReportQuery";
            return reportType;
        }

        #endregion

        /// <summary>
        /// Starts as EmployeeStateTaxesDetail and holds that value until Exec parses a non-empty
        /// reporttype.
        /// </summary>
        PayrollDetailReportType QBType = PayrollDetailReportType.EmployeeStateTaxesDetail;
    }
}
