/*
 * Describes and runs a general detail report request. Info returns a fixed metadata string that
 * lists the accepted inputs, their allowed values and defaults, and the rowtype and column_value#
 * outputs; it reads no instance state. Exec takes the optional reporttype input and stores the
 * parsed value in reportType. It then assigns the inherited asOfFilter and hands the context to
 * SendRequest from the Report base class. The two overrides supply the type-specific XML
 * (reportType written into an InfoBuilder) and the query name "GeneralDetailReportQuery".
 */
namespace MelmeTro.QbOps {
	using System;
	using System.Text;
	using QbXml.Transactions;
	
	/// <summary>
	/// Implements both Report, which supplies SendRequest and asOfFilter, and RSBOperation, which
	/// Info and Exec appear to satisfy.
	/// </summary>
	public class ReportGeneralDetail : Report, RSBOperation {
		/// <summary>
		/// Holds the report kind written by GetRawXmlCore; Exec overwrites it only when a non-empty
		/// reporttype is given, so an instance reused across calls keeps the last parsed type
		/// rather than falling back to Detail1099.
		/// </summary>
		private GeneralDetailReportType reportType = GeneralDetailReportType.Detail1099;
		
		/// <summary>
		/// Builds the description entirely from static members and literals, so the result is the
		/// same for every instance and does not depend on Exec having run.
		/// </summary>
		public string Info() {
			StringBuilder sb = new StringBuilder();
			sb.Append("<rsb:info desc='Generates any of the supported QuickBooks detail reports'>");
			// The two QBBase fragments are appended unchanged right after the opening rsb:info
			// tag, ahead of every report-specific input.
			sb.Append(QBBase.NS);
			sb.Append(QBBase.QBBasic);
			// This class reads report types with GetAllTypeNames and GetTypeName, while the
			// summary and job classes use GetAllNames and GetValue; each default is upper-cased,
			// e.g. whatever GetTypeName returns for Detail1099 becomes its all-caps form.
			sb.Append("<input name=reporttype                 desc='The type of the report.'  values='" + GeneralDetailReportType.GetAllTypeNames() + "' default='" + GeneralDetailReportType.Detail1099.GetTypeName().ToUpper() + "' req='true'/>");
			sb.Append("<input name=reportperiod               desc='Report date range in the format (fromdate:todate), and either value may be omitted for an open ended range (e.g. 2009-12-25:). Supported date format: yyyy-MM-dd.' />");
			sb.Append("<input name=reportdaterangemacro       desc='Use a predefined date range.' values='" + DateMacroType.GetValidValues() + "' default='" + DateMacroType.All.GetValue().ToUpper() + "' />");
			sb.Append("<input name=accounttype                desc='Allows the user to query for a specified account type.'  values='" + AccountTypeFilterType.GetValidValues() + "' default='" + AccountTypeFilterType.None.GetValue().ToUpper() + "' />");
			sb.Append("<input name=accountlisttype            desc='Allows the user to query for specific list elements.'   values='" + ListElementType.GetValidValues() + "' default='" + ListElementType.FullName.GetValue().ToUpper() + "'/>");
			// The lists inputs pair with the listtype input above them; the description says
			// LISTIDLIST and FULLNAMELIST values are comma-separated.
			sb.Append("<input name=accountlists               desc='The list elements to report on. For LISTIDLIST and FULLNAMELIST, use a comma-separated list.'/>");
			sb.Append("<input name=entitytype                 desc='Allows the user to query for a specified name type.'  values='" + EntityTypeFilterType.GetValidValues() + "' default='" + EntityTypeFilterType.None.GetValue().ToUpper() + "' />");
			sb.Append("<input name=entitylisttype             desc='Allows the user to query for specific list elements.'  values='" + ListElementType.GetValidValues() + "' default='" + ListElementType.FullName.GetValue().ToUpper() + "' />");
			sb.Append("<input name=entitylists                desc='The list elements to report on. For LISTIDLIST and FULLNAMELIST, use a comma-separated list.' />");
			sb.Append("<input name=itemtype                   desc='Allows the user to query for a specified item type.'  values='" + ItemTypeFilterValue.GetAllNames() + "' default='" + ItemTypeFilterValue.None.GetName().ToUpper() + "' />");
			sb.Append("<input name=itemlisttype               desc='Allows the user to query for specific list elements.'  values='" + ListElementType.GetValidValues() + "' default='" + ListElementType.FullName.GetValue().ToUpper() + "' />");
			sb.Append("<input name=itemlists                  desc='The list elements to report on. For LISTIDLIST and FULLNAMELIST, use a comma-separated list.'/>");
			sb.Append("<input name=classlisttype              desc='Allows the user to query for a specified class.'  values='" + ListElementType.GetValidValues() + "' default='" + ListElementType.FullName.GetValue().ToUpper() + "' />");
			sb.Append("<input name=classlists                 desc='The list elements to report on. For LISTIDLIST and FULLNAMELIST, use a comma-separated list.'/>");
			// The trailing # is part of the input name exactly as callers must see it, and the
			// same holds for includecolumn# and column_value# below.
			sb.Append("<input name=transactiontypes#          desc='A list of the transaction types you want the report to cover.'  values='" + TxnTypeFilterValue.GetAllNames() + "' default='" + TxnTypeFilterValue.All.GetName().ToUpper() + "' />");
			sb.Append("<input name=modifieddaterange          desc='Modified date range in the format (fromdate:todate), and either value may be omitted for an open ended range (e.g. 2009-12-25:). Supported date format: yyyy-MM-dd.' />");
			sb.Append("<input name=modifieddaterangemacro     desc='Use a predefined modified date range.' values='" + DateMacroType.GetValidValues() + "' default='" + DateMacroType.All.GetValue().ToUpper() + "' />");
			sb.Append("<input name=detaillevel                desc='The level of detail to include in the report.'  values='" + ReportDetailLevelFilterValue.GetAllNames() + "' default='" + ReportDetailLevelFilterValue.All.GetName().ToUpper() + "'/>");    
			sb.Append("<input name=postingstatus              desc='Allows you to query for posting reports, non-posting reports, or reports that are either one.'  values='" + ReportPostingStatusFilterValue.GetAllNames() + "' default='" + ReportPostingStatusFilterValue.Either.GetName().ToUpper() + "'/>");
			sb.Append("<input name=summarizerowsby            desc='Summarizerowsby (along with includecolumnlist, in most cases) determines what data is calculated for this report and controls how the rows are organized and labeled. For example, if you set the value to Account, the report's row labels might be \"Checking,\" \"Savings,\" and so on.' values='" + SummarizeRowsFilter.GetAllNames() + "' default='" + SummarizeRowsByValue.None.GetName().ToUpper() + "'  />");
			sb.Append("<input name=includecolumn#             desc='A list of enum values showing which columns you want the report to return.' values='" + IncludeColumn.GetAllNames() + "' default='" + IncludeColumn.None.GetName().ToUpper() + "' />");
			sb.Append("<input name=includeaccounts            desc='Indicates whether this report should include all accounts or just those that are currently in use.' values='" + IncludeAccounts.GetAllNames() + "' default='" + IncludeAccounts.All.GetName().ToUpper() + "' />");
			// reportasof is advertised here, but Exec builds asOfFilter from a fixed value and
			// does not read this input.
			sb.Append("<input name=reportasof                 desc='The report will return open balance information up to the reportopenbalanceasof date.' values='" + AsOfDate.GetAllNames() + "' default='" + AsOfDate.ReportEndDate.GetName().ToUpper() + "' /> ");
			sb.Append("<input name=reportbasis                desc='If reportbasis is Cash, the report bases income and expenses on the dates when money changed hands; Accrual, the report bases income on the dates when customers were invoiced and bases expenses on the dates when bills were entered; None, the report uses the default ReportBasis, which is either the QuickBooks Preference setting or the QuickBooks default for a given type of report. In a report response, the SDK returns None for reports that do not support ReportBasis. (The 1099 report, for example, has its own basis for generation.)' values='" + ReportBasis.GetAllNames() + "' default='" + ReportBasis.None.GetName().ToUpper() + "' /> ");
			// The output elements follow every input element, and the closing tag ends the string.
			sb.Append("<output name=rowtype                   desc='The type of row being output. For example, TitleRow, TextRow, DataRow, SubtotalRow, or TotalRow.' />");
			sb.Append("<output name=column_value#             desc='The data in this cell of the report.' />");
			sb.Append("</rsb:info>");
			return sb.ToString();
		}
		/// <summary>
		/// The parameter here is an InfoBuilder, not the StringBuilder used in Info; only the
		/// report type is written, so the result depends on what Exec last stored in reportType.
		/// </summary>
		override protected void GetRawXmlCore(InfoBuilder sb) {
			reportType.Write(sb);
		}
		/// <summary>
		/// The literal is returned unchanged; the summary and job classes return their own query
		/// names.
		/// </summary>
		override protected string GetReportName() {
			return "GeneralDetailReportQuery";
		}
		
		/// <summary>
		/// Steps must run in this order: reportType and asOfFilter are set before SendRequest, so
		/// anything that request reads from them sees this call's values.
		/// </summary>
		public void Exec(RSBContext rsbContext) {
			
			string reporttype = rsbContext.GetInput("reporttype");
			// A null or empty reporttype skips parsing, leaving reportType at its current value; a
			// non-empty string goes straight to GeneralDetailReportType.Parse.
			if(!StringHelper.IsNullOrEmpty(reporttype)){
				reportType = GeneralDetailReportType.Parse(reporttype);
			}
			// A new filter is assigned on every call, always with AsOfDate.ReportEndDate and the
			// element name "ReportOpenBalanceAsOf"; of the three classes, only this one sets
			// asOfFilter.
			asOfFilter = new AsOfFilter(AsOfDate.ReportEndDate, "ReportOpenBalanceAsOf");
			// The whole context is passed on, so the remaining inputs listed in Info are left for
			// SendRequest to read.
			SendRequest(rsbContext);
		}
	}
}
