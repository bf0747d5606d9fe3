/*
 * Runs a QuickBooks time report query and describes its parameters and outputs. Exec reads the
 * reporttype input into the QBType field, keeping TimeByItem when that input is null or empty,
 * then calls the inherited SendRequest. GetReportName and GetRawXmlCore are the Report overrides
 * that supply the fixed query name and write the selected type into a builder. Info returns an
 * rsb:info description listing the inputs with their values and defaults. It then lists the
 * outputs: header fields, per-column descriptors, and separate groups for title, text, data,
 * subtotal and total rows.
 */
using System;
using MelmeTro;
using QbXml.Transactions;


namespace MelmeTro.QbOps
{
    /// <summary>
    /// QBType is the only state added to the Report base; Exec assigns no asOfFilter here.
    /// </summary>
    public class ReportTime : Report, RSBOperation
    {
        #region RSBOperation Members
        /// <summary>
        /// Exec parses first and calls SendRequest last, so anything SendRequest builds through
        /// GetRawXmlCore sees this call's report type.
        /// </summary>
        public void Exec(RSBContext rsbContext)
        {
            string reportType = rsbContext.GetInput("reporttype");

            // IsNullOrEmpty covers both a missing and a blank input, and in either case QBType
            // keeps its value. Because the field is never reset, a repeat Exec on the same
            // instance without reporttype reuses the earlier parsed type instead of TimeByItem.
            if (!String.IsNullOrEmpty(reportType))
                QBType = TimeReportType.Parse(reportType);

            this.SendRequest(rsbContext);
        }

        /// <summary>
        /// Appends fragments in a fixed order into a single string. Each input is written as name=,
        /// then the name padded with trailing spaces, then desc, optional values, default and req,
        /// and a closing fragment. The outputs follow the inputs, and the closing rsb:info tag must
        /// remain the last append.
        /// </summary>
        public string Info()
        {
            InfoBuilder desc = new InfoBuilder();
            desc.Append("<rsb:info desc='Generates reports includes summary and detail reports related by time.'>");
            desc.Append(QBBase.NS);
            // The shared QBBase.NS and QBBase.QBBasic fragments come right after the opening tag
            // and before any input specific to this report.
            desc.Append(QBBase.QBBasic);
            desc.Append("<input name=");
            //reportinformation
            desc.Append("reporttype                ");
            desc.Append(" desc='The type of the report.'  values='");
            desc.Append(TimeReportType.GetAllNames());
            desc.Append("' default='");
            // This advertised default and the QBType initializer both name TimeByItem, so a change
            // to one needs the same change to the other.
            desc.Append(TimeReportType.TimeByItem.GetValue().ToUpper());
            desc.Append("' req='true'/>");

            // reportperiod has no values list; Info only documents the fromdate:todate format,
            // with either end optional.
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

            

            // This report lists no account inputs; after the date range, the filters start with
            // the entity group and go on to the item and class groups.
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
            // entitylisttype, itemlisttype and classlisttype each pair with a matching lists
            // input, and all take their values and their FullName default from ListElementType.
            desc.Append(ListElementType.GetValidValues());
            desc.Append("' default='");
            desc.Append(ListElementType.FullName.GetValue().ToUpper());
            desc.Append("' />");

            desc.Append("<input name=");
            desc.Append("entitylists               ");
            desc.Append(" desc='The list elements to report on. For LISTIDLIST and FULLNAMELIST, use a comma-separated list.' />");


            // The item inputs use GetAllNames and GetName, while the entity inputs use
            // GetValidValues and GetValue; a new input should use whichever accessors its own type
            // uses.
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
            desc.Append("summarizecolumnsby        ");
            // The attribute is single-quoted, so the apostrophe in "report's" is written as an entity.
            desc.Append(" desc='SummarizeColumnsBy determines which data the report calculates and how the columns will be labeled across the top of the report. For example, if you set the value to TwoWeek, the report&apos;s column labels might be Feb 10-23, 02, Feb 24-Mar9, 02, and so on.'  values='");
            // Values for summarizecolumnsby come from SummarizeColumnsFilter.GetAllNames.
            desc.Append(SummarizeColumnsFilter.GetAllNames());
            desc.Append("' default='");
            desc.Append(SummarizeRowsByValue.None.GetName().ToUpper());
            desc.Append("' />");

            desc.Append("<input name=");
            //customcolumns
            desc.Append("includesubcolumns         ");
            // includesubcolumns has no backing type; its TRUE,FALSE values and FALSE default are
            // literal text and must be edited here directly.
            desc.Append(" desc='Determines whether to include any subcolumn information.' values='TRUE,FALSE' default='FALSE'/>");

            desc.Append("<input name=");
            //reportasof
            desc.Append("reportcalendar            ");
            desc.Append(" desc='Specifies the type of year that will be used for this report.' values='");
            desc.Append(ReportCalendar.GetAllNames());
            desc.Append("' default='");
            // reportcalendar defaults to ReportCalendar.None, taken from GetValue and upper-cased.
            desc.Append(ReportCalendar.None.GetValue().ToUpper());
            desc.Append("' />");

            desc.Append("<input name=");
            desc.Append("returnrows                ");
            desc.Append(" desc='Specifies whether you want the report to include only rows with active information, only rows with nonzero values, or all rows regardless of their content or active status.' values='");
            // returnrows and returncolumns share ReturnColumnsRowsType for their values and their
            // None default, so changing that type alters both inputs.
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

            //common outputs
            desc.Append("<output name=");
            // The first six outputs describe the report as a whole: title, subtitle, basis, and
            // the counts of rows, columns and column title rows.
            desc.Append("reporttitle              ");
            desc.Append(" desc='The main title for this report.' />");
            desc.Append("<output name=");
            desc.Append("reportsubtitle           ");
            desc.Append(" desc='No UI field map data found for this element' />");
            desc.Append("<output name=");
            desc.Append("reportbasis              ");
            desc.Append(" desc='The reportbasis can be: cash, the report bases income and expenses on the dates when money changed hands; accrual, the report bases income on the dates when customers were invoiced and bases expenses on the dates when bills were entered; none, the report uses the default ReportBasis, which is either the QuickBooks Preference setting or the QuickBooks default for a given type of report. In a report response, the SDK returns rbNone for reports that do not support ReportBasis. (The 1099 report, for example, has its own basis for generation.).' />");
            desc.Append("<output name=");
            desc.Append("numrows                  ");
            desc.Append(" desc='The number of rows in the report.' />");
            desc.Append("<output name=");
            desc.Append("numcolumns               ");
            desc.Append(" desc='The number of columns in the report.' />");
            desc.Append("<output name=");
            desc.Append("numcoltitlerows          ");
            desc.Append(" desc='The number of rows to allocate for column titles.' />");
            desc.Append("<output name=");
            // column_coltype# and column_datatype# describe the #th column, so a report with three
            // columns has three of each.
            desc.Append("column_coltype#          ");
            desc.Append(" desc='The type of data that the #(th) column contains. ' />");
            desc.Append("<output name=");
            desc.Append("column_datatype#         ");
            // The apostrophe in "column's" sits inside a single-quoted attribute, so it is
            // written as an entity.
            desc.Append(" desc='The #(th) column&apos;s data type: IDTYPE, STRTYPE, and so on. ' />");
            desc.Append("<output name=");
            // Each row kind has its own prefixed outputs. Title and text rows carry only a row
            // number and value#. Data, subtotal and total rows also carry rowtype and
            // rowdatavalue, so each of those three declares four outputs.
            desc.Append("titlerow_value#          ");
            desc.Append(" desc='The data in the cell of the report. ' />");
            desc.Append("<output name=");
            desc.Append("titlerow_rownumber       ");
            // Row numbers count from 1 at the top, so the first row of the report is row 1
            // whichever kind it is.
            desc.Append(" desc='The row number. Rows are numbered from top to bottom, starting with 1. ' />");
            desc.Append("<output name=");
            desc.Append("textrow_rownumber        ");
            desc.Append(" desc='The row number. Rows are numbered from top to bottom, starting with 1.' />");
            desc.Append("<output name=");
            desc.Append("textrow_value#           ");
            desc.Append(" desc='The data in the cell of the report.' />");
            desc.Append("<output name=");
            desc.Append("datarow_rowNumber        ");
            desc.Append(" desc='The row number. Rows are numbered from top to bottom, starting with 1.' />");
            desc.Append("<output name=");
            desc.Append("datarow_rowtype          ");
            desc.Append(" desc='The type of data that this row contains.' />");
            desc.Append("<output name=");
            desc.Append("datarow_rowdatavalue     ");
            desc.Append(" desc='The data in the row of the report.'  />");
            desc.Append("<output name=");
            desc.Append("datarow_value#           ");
            desc.Append(" desc='The data in the cell of the report' />");
            desc.Append("<output name=");
            desc.Append("subtotalrow_rownumber    ");
            desc.Append(" desc='The row number. Rows are numbered from top to bottom, starting with 1.' />");
            desc.Append("<output name=");
            desc.Append("subtotalrow_rowtype      ");
            desc.Append(" desc='The type of data that this row contains.' />");
            desc.Append("<output name=");
            desc.Append("subtotalrow_rowdatavalue ");
            desc.Append(" desc='The data in the row of the report.' />");
            desc.Append("<output name=");
            desc.Append("subtotalrow_value#       ");
            desc.Append(" desc='The value in this cell of the report.' />");
            desc.Append("<output name=");
            desc.Append("totalrow_rownumber       ");
            desc.Append(" desc='The row number. Rows are numbered from top to bottom, starting with 1.' />");
            desc.Append("<output name=");
            desc.Append("totalrow_rowtype         ");
            desc.Append(" desc='The type of data that this row contains.' />");
            desc.Append("<output name=");
            desc.Append("totalrow_rowdatavalue    ");
            desc.Append(" desc='The data in this row of the report.' />");
            desc.Append("<output name=");
            desc.Append("totalrow_value#          ");
            desc.Append(" desc='The data in this cell of the report.' />");
            // Closes the description after the total row outputs; any new input or output must be
            // appended above this line.
            desc.Append("</rsb:info>");
            
            return desc.ToString();
        }

        protected override void GetRawXmlCore(InfoBuilder sb)
        {
            // Delegates the whole body to QBType.Write, so what it writes depends only on the type
            // held in the field.
            QBType.Write(sb);
        }

        protected override string GetReportName()
        {
            // The same fixed name is used for every TimeReportType; within this class only
            // GetRawXmlCore separates one time report from another.
            string reportType = "TimeReportQuery";
            return reportType;
        }

        #endregion

        /// <summary>
        /// Starts as TimeByItem and keeps that value until Exec parses a non-empty reporttype.
        /// </summary>
        TimeReportType QBType = TimeReportType.TimeByItem;
    }
}
