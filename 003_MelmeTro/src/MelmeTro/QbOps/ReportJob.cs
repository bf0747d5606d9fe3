/*
 * Describes and runs a job report request. Exec optionally replaces the stored JobReportType with
 * the parsed reporttype input, then calls SendRequest from Report. GetRawXmlCore writes that type
 * into an InfoBuilder, and GetReportName returns "JobReportQuery". Info returns a fixed metadata
 * string whose inputs are a narrower set than the summary class's: it has no calendar, return-rows
 * or return-columns inputs and no reportbasis.
 */
namespace MelmeTro.QbOps {
	using System;
	using System.Text;
	using QbXml.Transactions;
	
	/// <summary>
	/// Follows the same Report plus RSBOperation pattern as the general detail and summary classes.
	/// </summary>
	public class ReportJob: Report, RSBOperation {
		/// <summary>
		/// Defaults to ItemEstimatesVsActuals; because Exec writes it only on non-empty input, a
		/// reused instance keeps the last parsed job report type.
		/// </summary>
		private JobReportType reportType = JobReportType.ItemEstimatesVsActuals;
		
		/// <summary>
		/// Unlike the detail class, no asOfFilter is assigned here before the request is sent.
		/// </summary>
		public void Exec(RSBContext rsbContext) {
			string reporttype = rsbContext.GetInput("reporttype");
			// Null or empty input keeps the current reportType; other text goes to
			// JobReportType.Parse.
			if(!StringHelper.IsNullOrEmpty(reporttype)){
				reportType = JobReportType.Parse(reporttype);
			}
			// Called only after reportType is final, so the type written by GetRawXmlCore during
			// this request is the one chosen above.
			SendRequest(rsbContext);
		}
		
		/// <summary>
		/// Uses only static members and literals, so every instance returns the same text whether
		/// or not Exec has run.
		/// </summary>
		public string Info() {
			StringBuilder sb = new StringBuilder();
			sb.Append("<rsb:info desc='Generates the Job Reports'>");
			sb.Append(QBBase.NS);
			sb.Append(QBBase.QBBasic);
			// Lists names via GetAllNames and shows ItemEstimatesVsActuals through GetValue,
			// upper-cased, as the default.
			sb.Append("<input name=reporttype                 desc='The type of the report.'  values='" + JobReportType.GetAllNames() + "' default='" + JobReportType.ItemEstimatesVsActuals.GetValue().ToUpper() + "' req='true'/>");
			sb.Append("<input name=reportperiod               desc='Report date range in the format (fromdate:todate), and either value may be omitted for an open ended range (e.g. 2009-12-25:). Supported date format: yyyy-MM-dd.' />");
			sb.Append("<input name=reportdaterangemacro       desc='Use a predefined date range.' values='" + DateMacroType.GetValidValues() + "' default='" + DateMacroType.All.GetValue().ToUpper() + "' />");
			sb.Append("<input name=accounttype                desc='Allows the user to query for a specified account type.'  values='" + AccountTypeFilterType.GetValidValues() + "' default='" + AccountTypeFilterType.None.GetValue().ToUpper() + "' />");
			sb.Append("<input name=accountlisttype            desc='Allows the user to query for specific list elements.'   values='" + ListElementType.GetValidValues() + "' default='" + ListElementType.FullName.GetValue().ToUpper() + "'/>");
			sb.Append("<input name=accountlists               desc='The list elements to report on. For LISTIDLIST and FULLNAMELIST, use a comma-separated list.'/>");
			sb.Append("<input name=entitytype                 desc='Allows the user to query for a specified name type.'  values='" + EntityTypeFilterType.GetValidValues() + "' default='" + EntityTypeFilterType.None.GetValue().ToUpper() + "' />");
			sb.Append("<input name=entitylisttype             desc='Allows the user to query for specific list elements.'  values='" + ListElementType.GetValidValues() + "' default='" + ListElementType.FullName.GetValue().ToUpper() + "' />");
			sb.Append("<input name=entitylists                desc='The list elements to report on. For LISTIDLIST and FULLNAMELIST, use a comma-separated list.' />");
			sb.Append("<input name=itemtype                   desc='Allows the user to query for a specified item type.'  values='" + ItemTypeFilterValue.GetAllNames() + "' default='" + ItemTypeFilterValue.None.GetName().ToUpper() + "' />");
			sb.Append("<input name=itemlisttype               desc='Allows the user to query for specific list elements.'  values='" + ListElementType.GetValidValues() + "' default='" + ListElementType.FullName.GetValue().ToUpper() + "' />");
			sb.Append("<input name=itemlists                  desc='The list elements to report on. For LISTIDLIST and FULLNAMELIST, use a comma-separated list.'/>");
			sb.Append("<input name=classlisttype              desc='Allows the user to query for a specified class.'  values='" + ListElementType.GetValidValues() + "' default='" + ListElementType.FullName.GetValue().ToUpper() + "' />");
			sb.Append("<input name=classlists                 desc='The list elements to report on. For LISTIDLIST and FULLNAMELIST, use a comma-separated list.'/>");
			sb.Append("<input name=transactiontypes#          desc='A list of the transaction types you want the report to cover.'  values='" + TxnTypeFilterValue.GetAllNames() + "' default='" + TxnTypeFilterValue.All.GetName().ToUpper() + "' />");
			sb.Append("<input name=modifieddaterange          desc='Modified date range in the format (fromdate:todate), and either value may be omitted for an open ended range (e.g. 2009-12-25:). Supported date format: yyyy-MM-dd.' />");
			sb.Append("<input name=modifieddaterangemacro     desc='Use a predefined modified date range.' values='" + DateMacroType.GetValidValues() + "' default='" + DateMacroType.All.GetValue().ToUpper() + "' />");
			sb.Append("<input name=detaillevel                desc='The level of detail to include in the report.'  values='" + ReportDetailLevelFilterValue.GetAllNames() + "' default='" + ReportDetailLevelFilterValue.All.GetName().ToUpper() + "'/>");
			// Values come from SummarizeColumnsFilter while the default text is taken from
			// SummarizeRowsByValue.None, as in the summary class.
			sb.Append("<input name=summarizecolumnsby         desc='SummarizeColumnsBy determines which data the report calculates and how the columns will be labeled across the top of the report. For example, if you set the value to TwoWeek, the report's column labels might be Feb 10-23, 02, Feb 24-Mar9, 02, and so on.'  values='" + SummarizeColumnsFilter.GetAllNames() + "' default='" + SummarizeRowsByValue.None.GetName().ToUpper() + "' />");
			// The allowed values and default are literal TRUE,FALSE and FALSE rather than coming
			// from a type.
			sb.Append("<input name=includesubcolumns          desc='Determines whether to include any subcolumn information.' values='TRUE,FALSE' default='FALSE'/>");
			sb.Append("<input name=postingstatus              desc='Allows you to query for posting reports, non-posting reports, or reports that are either one.'  values='" + ReportPostingStatusFilterValue.GetAllNames() + "' default='" + ReportPostingStatusFilterValue.Either.GetName().ToUpper() + "'/>");
			// Outputs are the same rowtype and column_value# pair used by the other report
			// classes.
			sb.Append("<output name=rowtype                   desc='The type of row being output. For example, TitleRow, TextRow, DataRow, SubtotalRow, or TotalRow.' />");
			sb.Append("<output name=column_value#             desc='The data in this cell of the report.' />");
			sb.Append("</rsb:info>");
			return sb.ToString();
		}
		/// <summary>
		/// Writes only reportType into the InfoBuilder; it shares its name, sb, with Info's
		/// StringBuilder but has a different type.
		/// </summary>
		override protected void GetRawXmlCore(InfoBuilder sb) {
			reportType.Write(sb);
		}
		/// <summary>
		/// Returns the fixed query name for job reports, different from the general detail and
		/// summary query names.
		/// </summary>
		override protected string GetReportName() {
			return "JobReportQuery";
		}
	}
}
