/*
 * Answers a request for a QuickBooks custom transaction detail report. Exec installs an as-of
 * filter and calls the inherited SendRequest, but reads no inputs itself. The overrides plug into
 * the base Report. GetRawXmlCore always writes the CustomTxnDetail report type, and GetReportName
 * gives the query name. FireCompleteInputs rejects a request whose inherited summarizeRows is
 * missing or NONE. Info describes the accepted inputs, including includeaccounts and reportbasis.
 */
using System;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
  public class ReportCustomDetail : Report, RSBOperation
  {
    #region Operation
    public void Exec(RSBContext rsbContext)
    {
      // This filter carries the ReportOpenBalanceAsOf label, unlike the aging report's
      // ReportAgingAsOf. It still starts from AsOfDate.ReportPeriod, the reportasof default listed
      // in Info. It is set before SendRequest so the field holds it when the request goes out.
      asOfFilter = new AsOfFilter(AsOfDate.ReportPeriod, "ReportOpenBalanceAsOf");
      SendRequest(rsbContext);
    }

    public string Info()
    {
      // The descriptor is plain text assembled in order, and nothing here checks inputs against
      // it. Values and defaults are read from the filter types at call time, so they follow any
      // change to those types.
      InfoBuilder sb = new InfoBuilder();
      sb.Append("<rsb:info desc='Generates a Custom Transaction Detail report'>");
      sb.Append(QBBase.NS);
      sb.Append(QBBase.QBBasic);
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
      sb.Append("<input name=postingstatus              desc='Allows the user to query for posting reports, non-posting reports, or reports that are either one.'  values='" + ReportPostingStatusFilterValue.GetAllNames() + "' default='" + ReportPostingStatusFilterValue.Either.GetName().ToUpper() + "'/>");
      // summarizerowsby is listed as required here, but FireCompleteInputs is where a missing or
      // NONE value actually raises an error.
      sb.Append("<input name=summarizerowsby            desc='Summarizerowsby (along with includecolumnlist, in most cases) determines what data is calculated for this report and controls how the rows are organized and labeled. For example, if you set the value to Account, the reports row labels might be \"Checking,\" \"Savings,\" and so on.' values='" + SummarizeRowsFilter.GetAllNames() + "' default='" + SummarizeRowsByValue.None.GetName().ToUpper() + "'  req=true/>");
      // includecolumn# is also marked required, but no check in this class enforces it.
      sb.Append("<input name=includecolumn#             desc='A list of enum values showing which columns you want the report to return.' values='" + IncludeColumn.GetAllNames() + "' default='" + IncludeColumn.All.GetValue().ToUpper() + "' req=true />");
      sb.Append("<input name=includeaccounts            desc='Indicates whether this report should include all accounts or just those that are currently in use.' values='" + IncludeAccounts.GetAllNames() + "' default='" + IncludeAccounts.All.GetValue().ToUpper() + "' />");
      sb.Append("<input name=reportasof                 desc='The report will return open balance information up to the reportopenbalanceasof date.' values='" + AsOfDate.GetAllNames() + "' default='" + AsOfDate.ReportPeriod.GetValue().ToUpper() + "' /> ");
      sb.Append("<input name=reportbasis                desc='If reportbasis is Cash, the report bases income and expenses on the dates when money changed hands; Accrual, the report bases income on the dates when customers were invoiced and bases expenses on the dates when bills were entered; None, the report uses the default ReportBasis, which is either the QuickBooks Preference setting or the QuickBooks default for a given type of report. In a report response, the SDK returns None for reports that do not support ReportBasis. (The 1099 report, for example, has its own basis for generation.)' values='" + ReportBasis.GetAllNames() + "' default='" + ReportBasis.None.GetValue().ToUpper() + "' /> ");
      sb.Append("<output name=rowtype                   desc='The type of row being output. For example, TitleRow, TextRow, DataRow, SubtotalRow, or TotalRow.' />");
      sb.Append("<output name=column_value#             desc='The data in this cell of the report.' />");
      sb.Append("</rsb:info>");

      return sb.ToString();
    }
    #endregion

    protected override void GetRawXmlCore(InfoBuilder sb)
    {
        // The report type is a constant, not an input, so every request from this class asks for
        // CustomTxnDetail.
        sb.Append("<CustomDetailReportType >CustomTxnDetail</CustomDetailReportType>");
    }

    protected override string GetReportName()
    {
      // Fixed query name returned to the base Report.
      return "CustomDetailReportQuery";
    }

    protected override void FireCompleteInputs()
    {
        // The null test runs first and short-circuits, so GetSummarizeBy is never called on a
        // missing summarizeRows. Example: summarizerowsby set to ACCOUNT passes, while an absent
        // value or NONE throws ProviderException with a message naming the input.
        if (summarizeRows == null || summarizeRows.GetSummarizeBy() == SummarizeRowsByValue.None)
        {
              throw new ProviderException("For CustomDetailReport, a value other than 'NONE' must be specified for 'summarizeRowsBy'. ");
              
        }
        
    }
  }
}
