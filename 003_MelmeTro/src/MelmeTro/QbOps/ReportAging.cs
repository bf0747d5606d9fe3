/*
 * Answers a request for a QuickBooks aging report and describes the inputs that request accepts.
 * Exec reads the reporttype input into the agRepType field, replaces the inherited as-of filter,
 * and then hands control to the inherited SendRequest. The two overrides feed the base Report
 * class. GetRawXmlCore writes the chosen aging type into the builder it is given, and
 * GetReportName supplies the fixed query name. Info does not depend on Exec and only returns a
 * descriptor string.
 */
using System;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
  public class ReportAging : Report, RSBOperation
  {
    #region Fields
    /// <summary>
    /// Starts as ApAgingDetail, the same value Info advertises as the default. It is overwritten
    /// only when Exec receives a non-blank reporttype.
    /// </summary>
    private AgingReportType agRepType = AgingReportType.ApAgingDetail;
    #endregion

    #region Operation
    public void Exec(RSBContext rsbContext)
    {
      string agingReportType = rsbContext.GetInput("reporttype");
      // A null, empty or whitespace-only reporttype leaves agRepType untouched, so on a new
      // instance the report stays ApAgingDetail. Any other text goes to AgingReportType.Parse, and
      // that method decides what happens with an unknown name.
      if (!StringHelper.IsNullOrWhiteSpace(agingReportType))
      {
          agRepType = AgingReportType.Parse(agingReportType);
      }
      // Assigned before SendRequest, so the inherited field already holds this filter when the
      // request is sent. It starts from AsOfDate.ReportPeriod, which matches the reportasof
      // default in Info. It carries the ReportAgingAsOf label, whereas the custom detail report
      // uses ReportOpenBalanceAsOf.
      asOfFilter = new AsOfFilter(AsOfDate.ReportPeriod, "ReportAgingAsOf");
      
      SendRequest(rsbContext);
    }

    public string Info()
    {
      // Builds the operation descriptor by appending fragments in order: the info header, the
      // shared QBBase namespace and basic inputs, one input tag per filter, the two outputs, and
      // the closing tag. Each values list comes from the filter type's GetAllNames or
      // GetValidValues, and each default is that type's value or name upper-cased. Changing a
      // type's members therefore changes this text without any edit here.
      InfoBuilder sb = new InfoBuilder();
      sb.Append("<rsb:info desc='Generates QuickBooks aging reports.'>");
      sb.Append(QBBase.NS);
      sb.Append(QBBase.QBBasic);
      sb.Append("<input name=reporttype                 desc='The type of the report.'  values='" + AgingReportType.GetAllNames() + "' default='" + AgingReportType.ApAgingDetail.GetValue().ToUpper() + "' req='true'/>");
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
      sb.Append("<input name=postingstatus              desc='Allows you to query for posting reports, non-posting reports, or reports that are either one.'  values='" + ReportPostingStatusFilterValue.GetAllNames() + "' default='" + ReportPostingStatusFilterValue.Either.GetName().ToUpper() + "'/>");
      sb.Append("<input name=includecolumn#             desc='A list of enum values showing which columns you want the report to return.' values='" + IncludeColumn.GetAllNames() + "' default='" + IncludeColumn.All.GetValue().ToUpper() + "' />");
      // The reportasof default shown here, ReportPeriod, is the same starting value Exec gives the
      // as-of filter.
      sb.Append("<input name=reportasof                 desc='The report will return open balance information up to the reportopenbalanceasof date.' values='" + AsOfDate.GetAllNames() + "' default='" + AsOfDate.ReportPeriod.GetValue().ToUpper() + "' /> ");
      sb.Append("<output name=rowtype                   desc='The type of row being output. For example, TitleRow, TextRow, DataRow, SubtotalRow, or TotalRow.' />");
      sb.Append("<output name=column_value#             desc='The data in this cell of the report.' />");
      sb.Append("</rsb:info>");
      return sb.ToString();
    }
    #endregion

    protected override void GetRawXmlCore(InfoBuilder sb)
    {
      // This override writes only the aging report type. agRepType holds whatever Exec last set,
      // or ApAgingDetail if Exec has not parsed one.
      agRepType.Write(sb);
    }

    protected override string GetReportName()
    {
      // Fixed name handed to the base Report; it does not vary with the chosen aging type.
      return "AgingReportQuery";
    }
  }
}
