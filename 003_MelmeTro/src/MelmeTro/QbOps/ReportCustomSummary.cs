/*
 * Answers a request for a QuickBooks custom summary report. Exec only calls the inherited
 * SendRequest, so unlike the detail and aging reports it leaves the inherited asOfFilter as it is.
 * The base Report is fed through three overrides. GetRawXmlCore writes the fixed CustomSummary
 * type, and GetReportName supplies the query name. FireCompleteInputs demands that both the
 * inherited summarizeRows and summarizeColumns are present and not NONE. Info describes the
 * inputs, including the report calendar and the row and column filtering options.
 */
using System;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
  public class ReportCustomSummary : Report, RSBOperation
  {
    #region Operation
    public void Exec(RSBContext rsbContext)
    {
      // No input is read and no filter is replaced here, so whatever asOfFilter the instance
      // already holds stays in place when SendRequest runs.
      SendRequest(rsbContext);
    }

    public string Info()
    {
      // Assembles the descriptor as ordered text fragments: header, shared QBBase namespace and
      // basic inputs, one tag per input, the two outputs, and the closing tag. Values lists and
      // upper-cased defaults are pulled from the filter types each time Info runs.
      InfoBuilder sb = new InfoBuilder();
      sb.Append("<rsb:info desc='Generates a custom summary report.'>");
      sb.Append(QBBase.NS);
      sb.Append(QBBase.QBBasic);
      // reporttype lists GeneralSummaryReportType values, but the type this class writes into the
      // request is the constant in GetRawXmlCore.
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
      sb.Append("<input name=transactiontypes#          desc='A list of the transaction types you want the report to cover.'  values='" + TxnTypeFilterValue.GetAllNames() + "' default='" + TxnTypeFilterValue.All.GetName().ToUpper() + "' />");
      sb.Append("<input name=modifieddaterange          desc='Modified date range in the format (fromdate:todate), and either value may be omitted for an open ended range (e.g. 2009-12-25:). Supported date format: yyyy-MM-dd.' />");
      sb.Append("<input name=modifieddaterangemacro     desc='Use a predefined modified date range.' values='" + DateMacroType.GetValidValues() + "' default='" + DateMacroType.All.GetValue().ToUpper() + "' />");
      sb.Append("<input name=detaillevel                desc='The level of detail to include in the report.'  values='" + ReportDetailLevelFilterValue.GetAllNames() + "' default='" + ReportDetailLevelFilterValue.All.GetName().ToUpper() + "'/>");
      // Both summarizecolumnsby and summarizerowsby are marked required, and FireCompleteInputs
      // enforces that each resolves to something other than NONE. The default text for both comes
      // from SummarizeRowsByValue.Account.
      sb.Append("<input name=summarizecolumnsby         desc='SummarizeColumnsBy determines which data the report calculates and how the columns will be labeled across the top of the report. For example, if you set the value to TwoWeek, the report's column labels might be Feb 10-23, 02, Feb 24-Mar9, 02, and so on.'  values='" + SummarizeColumnsFilter.GetAllNames() + "' default='" + SummarizeRowsByValue.Account.GetName().ToUpper() + "' req=true />");
      sb.Append("<input name=summarizerowsby            desc='SummarizeRowsBy (along with IncludeColumnList, in most cases) determines what data is calculated for this report and controls how the rows are organized and labeled. For example, if you set the value to srbAccount, the report's row labels might be Checking, Savings, and so on.'  values='" + SummarizeRowsFilter.GetAllNames() + "' default='" + SummarizeRowsByValue.Account.GetName().ToUpper() + "' req=true />");
      // includesubcolumns takes the literal values TRUE or FALSE rather than a list drawn from a
      // filter type.
      sb.Append("<input name=includesubcolumns          desc='Determines whether to include any subcolumn information.' values='TRUE,FALSE' default='FALSE'/>");
      sb.Append("<input name=reportcalendar             desc='Specifies the type of year that will be used for this report.' values='" + ReportCalendar.GetAllNames() + "' default='" + ReportCalendar.None.GetValue().ToUpper() + "' />");
      // returnrows and returncolumns share the ReturnColumnsRowsType values, and both default to
      // that type's None value.
      sb.Append("<input name=returnrows                 desc='Specifies whether you want the report to include only rows with active information, only rows with nonzero values, or all rows regardless of their content or active status.' values='" + ReturnColumnsRowsType.GetAllNames() + "' default='" + ReturnColumnsRowsType.None.GetValue().ToUpper() + "' />");
      sb.Append("<input name=returncolumns              desc='Specifies whether you want the report to include only columns with active information, only columns with nonzero values, or all columns regardless of their content or active status.' values='" + ReturnColumnsRowsType.GetAllNames() + "' default='" + ReturnColumnsRowsType.None.GetValue().ToUpper() + "' />");
      sb.Append("<input name=postingstatus              desc='Allows you to query for posting reports, non-posting reports, or reports that are either one.'  values='" + ReportPostingStatusFilterValue.GetAllNames() + "' default='" + ReportPostingStatusFilterValue.Either.GetName().ToUpper() + "'/>");
      // reportbasis defaults to ReportBasis.None, which by its own description defers to the
      // QuickBooks preference or the default for the given report.
      sb.Append("<input name=reportbasis                desc='If reportbasis is Cash, the report bases income and expenses on the dates when money changed hands; Accrual, the report bases income on the dates when customers were invoiced and bases expenses on the dates when bills were entered; None, the report uses the default ReportBasis, which is either the QuickBooks Preference setting or the QuickBooks default for a given type of report. In a report response, the SDK returns None for reports that do not support ReportBasis. (The 1099 report, for example, has its own basis for generation.)' values='" + ReportBasis.GetAllNames() + "' default='" + ReportBasis.None.GetValue().ToUpper() + "' /> ");
      sb.Append("<output name=rowtype                   desc='The type of row being output. For example, TitleRow, TextRow, DataRow, SubtotalRow, or TotalRow.' />");
      sb.Append("<output name=column_value#             desc='The data in this cell of the report.' />");
      sb.Append("</rsb:info>");
      return sb.ToString();
    }
    #endregion

    protected override void GetRawXmlCore(InfoBuilder sb)
    {
        // Constant report type: every request built by this class asks for CustomSummary.
        sb.Append("<CustomSummaryReportType >CustomSummary</CustomSummaryReportType>");
    }

    protected override string GetReportName()
    {
      // Fixed query name returned to the base Report.
      return "CustomSummaryReportQuery";
    }

    protected override void FireCompleteInputs()
    {
        // Rows are checked before columns, so when both are missing the caller sees only the
        // summarizerowsby message. Each test checks for null first, and the short-circuit keeps
        // GetSummarizeBy from being called on a null reference.
        if (summarizeRows == null || summarizeRows.GetSummarizeBy() == SummarizeRowsByValue.None)
        {
            throw new ProviderException("For CustomSummaryReport, a value other than 'NONE' must be specified for 'summarizerowsby'. ");
        }
        // The column summary is compared against SummarizeRowsByValue.None, so both filters report
        // through the same value type. Example: rows set to ACCOUNT with columns absent passes the
        // first test and throws here. Rows set to ACCOUNT with columns set to any non-NONE value
        // passes both tests, and the method returns without effect.
        if (summarizeColumns == null || summarizeColumns.GetSummarizeBy() == SummarizeRowsByValue.None)
        {
            throw new ProviderException("For CustomSummaryReport, a value other than 'NONE' must be specified for 'summarizecolumnsby'. ");
        }
    }
  }
}
