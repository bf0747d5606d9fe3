// Stands in for QuickBooks and its SDK's request processor: its report queries (<X>ReportQueryRq). The rows are
// worked out from the stored transactions and answered in the report response shape (ReportRet with ColDesc and
// ReportData rows).

using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text.RegularExpressions;
using System.Xml;
using System.Xml.Linq;

namespace QbDesktop
{
    /// <summary>
    /// Builds a report response from the stored transactions. Answer keeps those in the requested
    /// period (the ReportPeriod dates, replaced by ReportDateMacro when that names a range) and
    /// those that pass the entity, account, item, class, transaction-type and modified-date
    /// filters. It then hands the list to one of four builders, chosen by report kind. Each builder
    /// fills the ReportData element with rows and returns its column descriptions, from which
    /// Answer writes the ColDesc elements, the row and column counts and each row's number.
    /// </summary>
    internal static class Reports
    {
        private sealed class Column
        {
            internal string Title;
            internal string Type;
            internal string DataType;
            internal Func<XElement, string> Value;
        }

        internal static void Answer(Company company, string op, XElement rq, XElement rs)
        {
            string kind = op.Substring(0, op.Length - "ReportQuery".Length);
            string reportType = Entity.Text(rq, kind + "ReportType");
            DateTime today = DateTime.Today;

            // The period: ReportPeriod's dates or ReportDateMacro; all dates when neither is given.
            DateTime? from = null, to = null;
            XElement period = rq.Element("ReportPeriod");
            if (period != null)
            {
                from = Entity.RangeEnd(Entity.Text(period, "FromReportDate"), false);
                to = Entity.RangeEnd(Entity.Text(period, "ToReportDate"), true);
            }
            DateTime[] macro = Entity.Macro(Entity.Text(rq, "ReportDateMacro"));
            if (macro != null)
            {
                from = macro[0];
                to = macro[1].AddDays(1).AddTicks(-1);
            }

            List<XElement> txns = company.Transactions().Where(t =>
            {
                DateTime? date = Entity.ParseDate(Entity.Text(t, "TxnDate"));
                return (from == null || date >= from) && (to == null || date <= to);
            }).ToList();
            Filter(company, rq, txns);

            List<Column> columns;
            var data = new XElement("ReportData");
            switch (kind)
            {
                case "Aging":
                    columns = AgingReport(company, reportType, txns, to ?? today, data);
                    break;
                case "Time":
                    columns = TimeReport(txns, data);
                    break;
                case "GeneralDetail":
                case "CustomDetail":
                case "PayrollDetail":
                case "Job":
                    columns = DetailReport(kind == "Job" ? "Customer" : Entity.Text(rq, "SummarizeRowsBy"), txns, data);
                    break;
                default:
                    columns = SummaryReport(Entity.Text(rq, "SummarizeRowsBy"), txns, data);
                    break;
            }

            var ret = new XElement("ReportRet",
                new XElement("ReportTitle", Title(reportType.Length > 0 ? reportType : kind)),
                new XElement("ReportSubtitle", from == null && to == null ? "All Transactions"
                    : (from == null ? "" : from.Value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)) + " - "
                    + (to == null ? "" : to.Value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture))),
                new XElement("ReportBasis", Entity.Text(rq, "ReportBasis").Length > 0 ? Entity.Text(rq, "ReportBasis") : "Accrual"),
                new XElement("NumRows", data.Elements().Count()),
                new XElement("NumColumns", columns.Count),
                new XElement("NumColTitleRows", 1));
            for (int i = 0; i < columns.Count; i++)
            {
                ret.Add(new XElement("ColDesc", new XAttribute("colID", i + 1), new XAttribute("dataType", columns[i].DataType),
                    new XElement("ColTitle", new XAttribute("titleRow", 1), new XAttribute("value", columns[i].Title)),
                    new XElement("ColType", columns[i].Type)));
            }
            int row = 1;
            foreach (XElement r in data.Elements())
                r.SetAttributeValue("rowNumber", row++);
            ret.Add(data);
            rs.Add(ret);
        }

        /// <summary>Keeps the transactions that the report's entity, account, item and transaction type filters take.</summary>
        private static void Filter(Company company, XElement rq, List<XElement> txns)
        {
            XElement f;
            if ((f = rq.Element("ReportEntityFilter")) != null)
                txns.RemoveAll(t => !RequestProcessor.RefFilter(company, t.Descendants().Where(d => Entity.EntityRefs.Contains(d.Name.LocalName)), f));
            if ((f = rq.Element("ReportAccountFilter")) != null)
                txns.RemoveAll(t => !RequestProcessor.RefFilter(company, t.Descendants().Where(d => d.Name.LocalName.EndsWith("AccountRef")), f));
            if ((f = rq.Element("ReportItemFilter")) != null)
                txns.RemoveAll(t => !RequestProcessor.RefFilter(company, t.Descendants("ItemRef"), f));
            if ((f = rq.Element("ReportClassFilter")) != null)
                txns.RemoveAll(t => !RequestProcessor.RefFilter(company, t.Descendants("ClassRef"), f));
            if ((f = rq.Element("ReportTxnTypeFilter")) != null)
            {
                List<string> types = f.Elements("TxnTypeFilter").Select(e => e.Value).ToList();
                if (types.Count > 0 && !types.Contains("All"))
                    txns.RemoveAll(t => !types.Contains(Entity.TypeOf(t)));
            }
            if ((f = rq.Element("ReportModifiedDateRangeFilter")) != null)
            {
                Func<XElement, bool> test = RequestProcessor.DateTest("TimeModified", Entity.Text(f, "FromReportModifiedDate"), Entity.Text(f, "ToReportModifiedDate"), null);
                txns.RemoveAll(t => !test(t));
            }
        }

        /// <summary>The row a transaction counts under when rows are summarized by the given element (transaction type by default).</summary>
        private static string GroupOf(XElement t, string by)
        {
            DateTime date = Entity.ParseDate(Entity.Text(t, "TxnDate")) ?? DateTime.Today;
            switch (by)
            {
                case "TotalOnly": return "TOTAL";
                case "Day": return date.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture);
                case "Week": return date.AddDays(-(int)date.DayOfWeek).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture);
                case "Month": return date.ToString("MMM yyyy", CultureInfo.InvariantCulture);
                case "Quarter": return "Q" + ((date.Month - 1) / 3 + 1) + " " + date.Year;
                case "Year": return date.Year.ToString(CultureInfo.InvariantCulture);
                case "Customer": return RefName(t.Element("CustomerRef"));
                case "Vendor": return RefName(t.Element("VendorRef"));
                case "Employee": return RefName(t.Element("EmployeeRef") ?? t.Element("EntityRef"));
                case "Payee": return RefName(Entity.EntityRef(t));
                case "Class": return RefName(t.Element("ClassRef"));
                case "Account": return RefName(t.Descendants().FirstOrDefault(d => d.Name.LocalName.EndsWith("AccountRef")));
                // With no summarize element, or a value not listed above, rows fall under the
                // spaced-out transaction type name. QuickBooks' own summary reports, such as the
                // standard profit and loss, list accounts in their rows instead.
                default: return Title(Entity.TypeOf(t));
            }
        }

        private static string RefName(XElement reference)
        {
            return reference == null ? "(none)" : Entity.Text(reference, "FullName");
        }

        private static List<Column> SummaryReport(string by, List<XElement> txns, XElement data)
        {
            var columns = new List<Column>
            {
                new Column { Title = "", Type = "Label", DataType = "STRTYPE" },
                new Column { Title = "TOTAL", Type = "Amount", DataType = "AMTTYPE" }
            };
            foreach (var group in txns.GroupBy(t => GroupOf(t, by)).OrderBy(g => g.Key))
            {
                data.Add(new XElement("DataRow",
                    new XElement("RowData", new XAttribute("rowType", "label"), new XAttribute("value", group.Key)),
                    Col(1, group.Key),
                    Col(2, Entity.Format(group.Sum(Entity.TransactionAmount)))));
            }
            data.Add(new XElement("TotalRow", Col(1, "TOTAL"), Col(2, Entity.Format(txns.Sum(Entity.TransactionAmount)))));
            return columns;
        }

        private static List<Column> DetailReport(string by, List<XElement> txns, XElement data)
        {
            var columns = new List<Column>
            {
                new Column { Title = "Type", Type = "TxnType", DataType = "STRTYPE", Value = t => Title(Entity.TypeOf(t)) },
                new Column { Title = "Date", Type = "Date", DataType = "DATETYPE", Value = t => Entity.Text(t, "TxnDate") },
                new Column { Title = "Num", Type = "RefNumber", DataType = "STRTYPE", Value = t => Entity.Text(t, "RefNumber") },
                new Column { Title = "Name", Type = "Name", DataType = "STRTYPE", Value = t => Entity.EntityRef(t) == null ? "" : RefName(Entity.EntityRef(t)) },
                new Column { Title = "Memo", Type = "Memo", DataType = "STRTYPE", Value = t => Entity.Text(t, "Memo") },
                new Column { Title = "Amount", Type = "Amount", DataType = "AMTTYPE", Value = t => Entity.Format(Entity.TransactionAmount(t)) }
            };
            List<XElement> ordered = txns.OrderBy(t => Entity.Text(t, "TxnDate")).ToList();
            if (String.IsNullOrEmpty(by) || by == "TotalOnly")
            {
                ordered.ForEach(t => data.Add(DataRow(columns, t)));
            }
            else
            {
                foreach (var group in ordered.GroupBy(t => GroupOf(t, by)).OrderBy(g => g.Key))
                {
                    data.Add(new XElement("TextRow", new XAttribute("value", group.Key)));
                    foreach (XElement t in group)
                        data.Add(DataRow(columns, t));
                    data.Add(new XElement("SubtotalRow", Col(1, "Total " + group.Key), Col(6, Entity.Format(group.Sum(Entity.TransactionAmount)))));
                }
            }
            data.Add(new XElement("TotalRow", Col(1, "TOTAL"), Col(6, Entity.Format(txns.Sum(Entity.TransactionAmount)))));
            return columns;
        }

        /// <summary>Open invoices (receivables) or open bills (payables, for a report type naming AP) as of a date, with their age in days.</summary>
        private static List<Column> AgingReport(Company company, string reportType, List<XElement> txns, DateTime asOf, XElement data)
        {
            string type = reportType.StartsWith("AP") ? "Bill" : "Invoice";
            var columns = new List<Column>
            {
                new Column { Title = "Type", Type = "TxnType", DataType = "STRTYPE", Value = t => Title(Entity.TypeOf(t)) },
                new Column { Title = "Date", Type = "Date", DataType = "DATETYPE", Value = t => Entity.Text(t, "TxnDate") },
                new Column { Title = "Num", Type = "RefNumber", DataType = "STRTYPE", Value = t => Entity.Text(t, "RefNumber") },
                new Column { Title = "Name", Type = "Name", DataType = "STRTYPE", Value = t => RefName(Entity.EntityRef(t)) },
                new Column { Title = "Due Date", Type = "DueDate", DataType = "DATETYPE", Value = t => Entity.Text(t, "DueDate") },
                new Column { Title = "Aging", Type = "Aging", DataType = "INTTYPE", Value = t => Age(t, asOf).ToString(CultureInfo.InvariantCulture) },
                new Column { Title = "Open Balance", Type = "OpenBalance", DataType = "AMTTYPE", Value = t => Entity.Format(Entity.OpenAmount(company, t)) }
            };
            List<XElement> open = txns.Where(t => Entity.TypeOf(t) == type && Entity.OpenAmount(company, t) > 0m)
                .OrderBy(t => Entity.Text(t, "TxnDate")).ToList();
            open.ForEach(t => data.Add(DataRow(columns, t)));
            data.Add(new XElement("TotalRow", Col(1, "TOTAL"), Col(7, Entity.Format(open.Sum(t => Entity.OpenAmount(company, t))))));
            return columns;
        }

        private static int Age(XElement t, DateTime asOf)
        {
            DateTime? due = Entity.ParseDate(Entity.Text(t, "DueDate")) ?? Entity.ParseDate(Entity.Text(t, "TxnDate"));
            return due == null || due.Value.Date >= asOf.Date ? 0 : (int)(asOf.Date - due.Value.Date).TotalDays;
        }

        private static List<Column> TimeReport(List<XElement> txns, XElement data)
        {
            var columns = new List<Column>
            {
                new Column { Title = "Date", Type = "Date", DataType = "DATETYPE", Value = t => Entity.Text(t, "TxnDate") },
                new Column { Title = "Name", Type = "Name", DataType = "STRTYPE", Value = t => RefName(t.Element("EntityRef")) },
                new Column { Title = "Customer", Type = "Customer", DataType = "STRTYPE", Value = t => t.Element("CustomerRef") == null ? "" : RefName(t.Element("CustomerRef")) },
                new Column { Title = "Service Item", Type = "Item", DataType = "STRTYPE", Value = t => t.Element("ItemServiceRef") == null ? "" : RefName(t.Element("ItemServiceRef")) },
                new Column { Title = "Duration", Type = "Duration", DataType = "DURATIONTYPE", Value = t => Entity.Text(t, "Duration") }
            };
            List<XElement> times = txns.Where(t => Entity.TypeOf(t) == "TimeTracking").OrderBy(t => Entity.Text(t, "TxnDate")).ToList();
            times.ForEach(t => data.Add(DataRow(columns, t)));
            TimeSpan total = TimeSpan.Zero;
            foreach (XElement t in times)
            {
                try { total += XmlConvert.ToTimeSpan(Entity.Text(t, "Duration")); }
                catch (FormatException) { }
            }
            data.Add(new XElement("TotalRow", Col(1, "TOTAL"), Col(5, XmlConvert.ToString(total))));
            return columns;
        }

        private static XElement DataRow(List<Column> columns, XElement t)
        {
            var row = new XElement("DataRow", new XElement("RowData", new XAttribute("rowType", "txn"), new XAttribute("value", Entity.IdOf(t))));
            for (int i = 0; i < columns.Count; i++)
                row.Add(Col(i + 1, columns[i].Value(t)));
            return row;
        }

        private static XElement Col(int id, string value)
        {
            return new XElement("ColData", new XAttribute("colID", id), new XAttribute("value", value));
        }

        /// <summary>"ProfitAndLossStandard" → "Profit And Loss Standard".</summary>
        private static string Title(string name)
        {
            return Regex.Replace(name, "(?<=[a-z])(?=[A-Z])|(?<=[A-Z])(?=[A-Z][a-z])", " ");
        }
    }
}
