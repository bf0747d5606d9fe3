/*
 * Answers a request for a QuickBooks budget summary report. Exec copies five optional inputs into
 * fields, each only when its text is non-blank, and then calls the inherited SendRequest.
 * GetRawXmlCore later writes those fields into the request body in a fixed order. The fields are
 * the only state passed between these two methods, and Info just describes the inputs.
 */
using System;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
  public class ReportBudgetSummary : Report, RSBOperation
  {
    #region Fields
    private BudgetSummaryReportType repType = BudgetSummaryReportType.BalanceSheetBudgetOverview;
    /// <summary>
    /// Zero means no fiscalyear input was given, and it is still written out as &lt;FiscalYear
    /// &gt;0&lt;/FiscalYear&gt;.
    /// </summary>
    private int fiscalYear = 0;
    private BudgetCriterion budgetCriterion = BudgetCriterion.None;
    private SummarizeBudgetColumnsBy budgSumRepCol = SummarizeBudgetColumnsBy.None;
    private SummarizeBudgetRowsBy budgSumRepRow = SummarizeBudgetRowsBy.None;
    #endregion

    #region Operation
    public void Exec(RSBContext rsbContext)
    {
        string repTypeStr = rsbContext.GetInput("reporttype");
        if (!StringHelper.IsNullOrWhiteSpace(repTypeStr))
        {
            repType = BudgetSummaryReportType.Parse(repTypeStr);
        }
      string fiscalYearStr = rsbContext.GetInput("fiscalyear");
      // Example: fiscalyear "2010" passes the blank check, and RSBUtils.GetAsInt turns it into
      // 2010. A blank value keeps 0. Converting non-numeric text is left to GetAsInt.
      if(!StringHelper.IsNullOrWhiteSpace(fiscalYearStr)) {
        fiscalYear = RSBUtils.GetAsInt(fiscalYearStr);
      }
      string budgetCriterionStr = rsbContext.GetInput("budgetcriterion");
      if (!StringHelper.IsNullOrWhiteSpace(budgetCriterionStr))
      {
          budgetCriterion = BudgetCriterion.Parse(budgetCriterionStr);
      }
      string summBudgetColBy = rsbContext.GetInput("summarizebudgetcolumnsby");
      if (!StringHelper.IsNullOrWhiteSpace(summBudgetColBy))
      {
          budgSumRepCol = SummarizeBudgetColumnsBy.Parse(summBudgetColBy);
      }
      string summBudgetRowBy = rsbContext.GetInput("summarizebudgetrowsby");
      if (!StringHelper.IsNullOrWhiteSpace(summBudgetRowBy))
      {
          budgSumRepRow = SummarizeBudgetRowsBy.Parse(summBudgetRowBy);
      }

      SendRequest(rsbContext);
    }

    public string Info()
    {
      InfoBuilder sb = new InfoBuilder();
      sb.Append("<rsb:info desc='Generates budget reports.'>");
      sb.Append(QBBase.NS);
      sb.Append(QBBase.QBBasic);
      // Both reporttype and fiscalyear are marked required in this descriptor, yet Exec falls back
      // to the field defaults when either is blank.
      sb.Append("<input name=reporttype                 desc='The type of the report.'  values='" + BudgetSummaryReportType.GetAllNames() + "' default='" + BudgetSummaryReportType.BalanceSheetBudgetOverview.GetValue().ToUpper() + "' req=true />");
      sb.Append("<input name=fiscalyear                 desc='Specify the fiscal year of the budget to be queried.(Int)'  req=true />");
      sb.Append("<input name=budgetcriterion            desc='What this budget covers.' values='" + BudgetCriterion.GetAllNames() + "' default='" + BudgetCriterion.None.GetValue().ToUpper() + "' />");
      sb.Append("<input name=summarizebudgetcolumnsby   desc='Summarizebudgetcolumnsby determines which data the report calculates and how the columns will be labeled across the top of the report.' values='" + SummarizeBudgetColumnsBy.GetAllNames() + "' default='" + SummarizeBudgetColumnsBy.None.GetValue().ToUpper() + "' />");
      sb.Append("<input name=summarizebudgetrowsby      desc='How you want rows to be labeled in the report. For example, if you set the value to Account, the row labels of the report might be Checking, Savings, and so on.'  values='" + SummarizeBudgetRowsBy.GetAllNames() + "'  default='" + SummarizeBudgetRowsBy.None.GetValue().ToUpper() + "' />");
      sb.Append("<output name=rowtype                   desc='The type of row being output. For example, TitleRow, TextRow, DataRow, SubtotalRow, or TotalRow.' />");
      sb.Append("<output name=column_value#             desc='The data in this cell of the report.' />");
      sb.Append("</rsb:info>");
      return sb.ToString();
    }

    #endregion


    protected override void GetRawXmlCore(InfoBuilder sb)
    {
      // Elements are emitted in this order: report type, fiscal year, budget criterion, column
      // summary, row summary. qbXML request elements are order-sensitive, so keep this sequence
      // when adding fields.
      repType.Write(sb);
      sb.Append("<FiscalYear >" + fiscalYear + "</FiscalYear>");
      budgetCriterion.Write(sb);
      budgSumRepCol.Write(sb);
      budgSumRepRow.Write(sb);
    }

    protected override string GetReportName()
    {
      // Fixed query name given to the base Report, the same for every budget report type.
      return "BudgetSummaryReportQuery";
    }
  }
}
