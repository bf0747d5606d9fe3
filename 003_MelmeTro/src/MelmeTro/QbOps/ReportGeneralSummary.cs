/*
 * Describes and runs a general summary report request with the same structure as the detail report
 * class. Exec picks the report kind from the optional reporttype input, keeps it in reportType and
 * calls SendRequest inherited from Report. GetRawXmlCore writes that kind into an InfoBuilder, and
 * GetReportName supplies "GeneralSummaryReportQuery". Info returns a fixed metadata string of
 * inputs and outputs. Its input set differs from the detail class: it adds column summarizing,
 * subcolumns, calendar and row/column filters, and drops summarizerowsby, includecolumn#,
 * includeaccounts and reportasof.
 */
namespace MelmeTro.QbOps {
	using System;
	using System.Text;
	using QbXml.Transactions;
	
	/// <summary>
	/// Like the detail and job classes, it gets SendRequest from Report and the Info/Exec pair from
	/// RSBOperation.
	/// </summary>
	public class ReportGeneralSummary : Report, RSBOperation {
		/// <summary>
		/// Starts as BalanceSheetPrevYearComp and is replaced only by a successful parse in Exec; a
		/// later Exec with an empty reporttype keeps whatever type the previous call stored.
		/// </summary>
		private GeneralSummaryReportType reportType = GeneralSummaryReportType.BalanceSheetPrevYearComp;

		/// <summary>
		/// Unlike the detail class, this Exec does not assign asOfFilter, so the request uses
		/// whatever value the inherited field already holds.
		/// </summary>
		public void Exec(RSBContext rsbContext) {
			
			string reporttype = rsbContext.GetInput("reporttype");
			// A null or empty input leaves reportType unchanged; anything else is passed to
			// GeneralSummaryReportType.Parse before the request is sent.
			if(!StringHelper.IsNullOrEmpty(reporttype)){
				reportType = GeneralSummaryReportType.Parse(reporttype);
			}
			
			// Runs after reportType is settled, so any use of GetRawXmlCore during this request
			// writes the type chosen above.
			SendRequest(rsbContext);
		}
		
		/// <summary>
		/// The output depends only on static members and literals, so it can be called before or
		/// without Exec.
		/// </summary>
		public string Info() {
			StringBuilder sb = new StringBuilder();
			sb.Append("<rsb:info desc='Generates the general Summary Reports'>");
			// The QBBase fragments come first, ahead of the report-specific inputs, exactly as in
			// the other two report classes.
			sb.Append(QBBase.NS);
			sb.Append(QBBase.QBBasic);
			// The values list comes from GetAllNames and the default from GetValue of
			// BalanceSheetPrevYearComp, upper-cased.
			sb.Append("<input name=reporttype                 desc='The type of the report.'  values='" + GeneralSummaryReportType.GetAllNames() + "' default='" + GeneralSummaryReportType.BalanceSheetPrevYearComp.GetValue().ToUpper() + "' req='true'/>");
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

			// The # at the end belongs to the input name as published, and the same holds for
			// column_value# in the outputs.
			sb.Append("<input name=transactiontypes#          desc='A list of the transaction types you want the report to cover.'  values='" + TxnTypeFilterValue.GetAllNames() + "' default='" + TxnTypeFilterValue.All.GetName().ToUpper() + "' />");

			sb.Append("<input name=modifieddaterange          desc='Modified date range in the format (fromdate:todate), and either value may be omitted for an open ended range (e.g. 2009-12-25:). Supported date format: yyyy-MM-dd.' />");
			sb.Append("<input name=modifieddaterangemacro     desc='Use a predefined modified date range.' values='" + DateMacroType.GetValidValues() + "' default='" + DateMacroType.All.GetValue().ToUpper() + "' />");
			sb.Append("<input name=detaillevel                desc='The level of detail to include in the report.'  values='" + ReportDetailLevelFilterValue.GetAllNames() + "' default='" + ReportDetailLevelFilterValue.All.GetName().ToUpper() + "'/>");

			// summarizecolumnsby lists values from SummarizeColumnsFilter but takes its default
			// text from SummarizeRowsByValue.None.
			sb.Append("<input name=summarizecolumnsby         desc='SummarizeColumnsBy determines which data the report calculates and how the columns will be labeled across the top of the report. For example, if you set the value to TwoWeek, the report's column labels might be Feb 10-23, 02, Feb 24-Mar9, 02, and so on.'  values='" + SummarizeColumnsFilter.GetAllNames() + "' default='" + SummarizeRowsByValue.None.GetName().ToUpper() + "' />");

			// Unlike the other inputs, the allowed values and the default are literal text,
			// TRUE,FALSE and FALSE, not taken from a type.
			sb.Append("<input name=includesubcolumns          desc='Determines whether to include any subcolumn information.' values='TRUE,FALSE' default='FALSE'/>");
			
			// reportcalendar and the two return inputs exist only in this class's description;
			// returnrows and returncolumns share ReturnColumnsRowsType for both values and
			// default.
			sb.Append("<input name=reportcalendar             desc='Specifies the type of year that will be used for this report.' values='" + ReportCalendar.GetAllNames() + "' default='" + ReportCalendar.None.GetValue().ToUpper() + "' />");
			sb.Append("<input name=returnrows                 desc='Specifies whether you want the report to include only rows with active information, only rows with nonzero values, or all rows regardless of their content or active status.' values='" + ReturnColumnsRowsType.GetAllNames() + "' default='" + ReturnColumnsRowsType.None.GetValue().ToUpper() + "' />");
			sb.Append("<input name=returncolumns              desc='Specifies whether you want the report to include only columns with active information, only columns with nonzero values, or all columns regardless of their content or active status.' values='" + ReturnColumnsRowsType.GetAllNames() + "' default='" + ReturnColumnsRowsType.None.GetValue().ToUpper() + "' />");
			sb.Append("<input name=postingstatus              desc='Allows you to query for posting reports, non-posting reports, or reports that are either one.'  values='" + ReportPostingStatusFilterValue.GetAllNames() + "' default='" + ReportPostingStatusFilterValue.Either.GetName().ToUpper() + "'/>");
			// The reportbasis text is identical to the detail class's, including its note about
			// the 1099 report.
			sb.Append("<input name=reportbasis                desc='If reportbasis is Cash, the report bases income and expenses on the dates when money changed hands; Accrual, the report bases income on the dates when customers were invoiced and bases expenses on the dates when bills were entered; None, the report uses the default ReportBasis, which is either the QuickBooks Preference setting or the QuickBooks default for a given type of report. In a report response, the SDK returns None for reports that do not support ReportBasis. (The 1099 report, for example, has its own basis for generation.)' values='" + ReportBasis.GetAllNames() + "' default='" + ReportBasis.None.GetName().ToUpper() + "' /> ");
			// Outputs match the detail and job classes: one rowtype plus the column_value# cells.
			sb.Append("<output name=rowtype                   desc='The type of row being output. For example, TitleRow, TextRow, DataRow, SubtotalRow, or TotalRow.' />");
			sb.Append("<output name=column_value#             desc='The data in this cell of the report.' />");
			sb.Append("</rsb:info>");
			return sb.ToString();
		}
		/// <summary>
		/// Receives an InfoBuilder, not a StringBuilder, and writes only reportType to it; all
		/// other filters are handled outside this class.
		/// </summary>
		override protected void GetRawXmlCore(InfoBuilder sb) {
			reportType.Write(sb);
		}
		/// <summary>
		/// Returns the fixed query name that separates this request from the detail and job report
		/// queries.
		/// </summary>
		override protected string GetReportName() {
			return "GeneralSummaryReportQuery";
		}
	}
}
