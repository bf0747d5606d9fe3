// Stands in for QuickBooks and its SDK's request processor: what it knows of its entities — which types are
// transactions, their ids, names, amounts, open balances and dates — worked out from the stored <X>Ret elements.

using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text.RegularExpressions;
using System.Xml.Linq;

namespace QbDesktop
{
    internal static class Entity
    {
        private static readonly HashSet<string> TransactionTypes = new HashSet<string>
        {
            "ARRefundCreditCard", "Bill", "BillPaymentCheck", "BillPaymentCreditCard", "BuildAssembly", "Charge", "Check",
            "CreditCardCharge", "CreditCardCredit", "CreditMemo", "Deposit", "Estimate", "InventoryAdjustment", "Invoice",
            "ItemReceipt", "JournalEntry", "LiabilityAdjustment", "Paycheck", "PayrollLiabilityCheck", "PurchaseOrder",
            "ReceivePayment", "SalesOrder", "SalesReceipt", "SalesTaxPaymentCheck", "TimeTracking", "Transfer",
            "VehicleMileage", "VendorCredit", "YTDAdjustment"
        };

        /// <summary>The element of each transaction type that holds its amount.</summary>
        private static readonly Dictionary<string, string> TotalFields = new Dictionary<string, string>
        {
            { "ARRefundCreditCard", "TotalAmount" }, { "Bill", "AmountDue" }, { "BillPaymentCheck", "Amount" },
            { "BillPaymentCreditCard", "Amount" }, { "Charge", "Amount" }, { "Check", "Amount" },
            { "CreditCardCharge", "Amount" }, { "CreditCardCredit", "Amount" }, { "CreditMemo", "TotalAmount" },
            { "Deposit", "DepositTotal" }, { "Estimate", "TotalAmount" }, { "Invoice", "Subtotal" },
            { "ItemReceipt", "TotalAmount" }, { "PurchaseOrder", "TotalAmount" }, { "ReceivePayment", "TotalAmount" },
            { "SalesOrder", "TotalAmount" }, { "SalesReceipt", "TotalAmount" }, { "SalesTaxPaymentCheck", "Amount" },
            { "Transfer", "Amount" }, { "VendorCredit", "CreditAmount" }
        };

        /// <summary>The references that name the customer, vendor, employee or other name of a transaction.</summary>
        internal static readonly string[] EntityRefs = { "CustomerRef", "VendorRef", "PayeeEntityRef", "EntityRef", "EmployeeRef" };

        internal static bool IsTransaction(string type)
        {
            return TransactionTypes.Contains(type);
        }

        internal static string TypeOf(XElement ret)
        {
            string name = ret.Name.LocalName;
            return name.EndsWith("Ret") ? name.Substring(0, name.Length - 3) : name;
        }

        internal static string IdOf(XElement ret)
        {
            return (string)ret.Element("ListID") ?? (string)ret.Element("TxnID") ?? "";
        }

        internal static string Text(XElement e, string child)
        {
            XElement c = e.Element(child);
            return c == null ? "" : c.Value;
        }

        /// <summary>Items of every kind form one list, as do customers, vendors, employees and other names, and terms.</summary>
        internal static string Family(string type)
        {
            if (type.StartsWith("Item") && !IsTransaction(type))
                return "Item";
            if (type == "Customer" || type == "Vendor" || type == "Employee" || type == "OtherName")
                return "Entity";
            if (type == "StandardTerms" || type == "DateDrivenTerms")
                return "Terms";
            return type;
        }

        /// <summary>Whether a query for a type ("Item", "Entity", "Terms" or an exact type) takes an entity of a stored type.</summary>
        internal static bool TypeMatches(string queried, string stored)
        {
            return queried == stored || Family(stored) == queried;
        }

        internal static void SetChild(XElement e, string name, string value)
        {
            XElement c = e.Element(name);
            if (c == null)
                e.Add(new XElement(name, value));
            else
                c.Value = value;
        }

        internal static decimal Amount(XElement e, string child)
        {
            decimal d;
            return Decimal.TryParse(Text(e, child), NumberStyles.Number, CultureInfo.InvariantCulture, out d) ? d : 0m;
        }

        internal static string Format(decimal d)
        {
            return d.ToString("0.00", CultureInfo.InvariantCulture);
        }

        internal static bool IsLine(XElement e)
        {
            string n = e.Name.LocalName;
            // A journal entry's returned lines keep their plain names.
            return n.EndsWith("LineRet") || n.EndsWith("LineGroupRet") || n == "JournalDebitLine" || n == "JournalCreditLine";
        }

        /// <summary>Fills each line's Amount from Quantity × Rate (× Cost on a purchase) and the transaction's total from its lines or applied payments.</summary>
        internal static void ComputeAmounts(XElement ret)
        {
            string type = TypeOf(ret);
            List<XElement> lines = ret.Descendants().Where(e => e.Name.LocalName.EndsWith("LineRet")).ToList();
            foreach (XElement line in lines)
            {
                string price = line.Element("Rate") != null ? "Rate" : "Cost";
                if (line.Element("Amount") == null && line.Element("Quantity") != null && line.Element(price) != null)
                    line.Add(new XElement("Amount", Format(Amount(line, "Quantity") * Amount(line, price))));
            }
            foreach (XElement group in ret.Descendants().Where(e => e.Name.LocalName.EndsWith("LineGroupRet")))
                SetChild(group, "TotalAmount", Format(group.Elements().Where(e => e.Name.LocalName.EndsWith("LineRet")).Sum(l => Amount(l, "Amount"))));

            string field;
            if (!TotalFields.TryGetValue(type, out field))
                return;
            if (lines.Count > 0)
                SetChild(ret, field, Format(lines.Sum(l => Amount(l, "Amount"))));
            // Sales documents carry the lines' sum as their subtotal too.
            if (lines.Count > 0 && (type == "SalesOrder" || type == "SalesReceipt" || type == "Estimate" || type == "CreditMemo"))
                SetChild(ret, "Subtotal", Format(lines.Sum(l => Amount(l, "Amount"))));
            else if (ret.Element(field) == null && ret.Elements("AppliedToTxnRet").Any())
                SetChild(ret, field, Format(ret.Elements("AppliedToTxnRet").Sum(a => Amount(a, "PaymentAmount"))));
            else if (ret.Element(field) == null)
                SetChild(ret, field, "0.00");
        }

        /// <summary>
        /// Completes an employee's payroll aggregate as QuickBooks keeps it: a pay period (the preferences' weekly one
        /// unless given) and, in each hours block, an accrual period (beginning of year) and the yearly reset flag.
        /// </summary>
        internal static void CompletePayrollInfo(XElement employee)
        {
            XElement payroll = employee.Element("EmployeePayrollInfo");
            if (payroll == null)
                return;
            if (payroll.Element("PayPeriod") == null)
                payroll.AddFirst(new XElement("PayPeriod", "Weekly"));
            foreach (XElement hours in payroll.Elements().Where(e => e.Name == "SickHours" || e.Name == "VacationHours"))
            {
                if (hours.Element("AccrualPeriod") == null)
                    hours.AddFirst(new XElement("AccrualPeriod", "BeginningOfYear"));
                if (hours.Element("IsResettingHoursEachNewYear") == null)
                    hours.Add(new XElement("IsResettingHoursEachNewYear", "false"));
            }
        }

        /// <summary>The amount of a transaction (a journal entry's is the sum of its debit lines).</summary>
        internal static decimal TransactionAmount(XElement ret)
        {
            string type = TypeOf(ret);
            if (type == "JournalEntry")
                return ret.Elements("JournalDebitLine").Sum(l => Amount(l, "Amount"));
            if (type == "TimeTracking")
                return 0m;
            string field;
            return TotalFields.TryGetValue(type, out field) ? Amount(ret, field) : 0m;
        }

        /// <summary>What payments applied to the transaction with this id sum to.</summary>
        internal static decimal Applied(Company company, string txnId)
        {
            return company.Transactions().SelectMany(t => t.Elements("AppliedToTxnRet"))
                .Where(a => Text(a, "TxnID") == txnId).Sum(a => Amount(a, "PaymentAmount"));
        }

        /// <summary>What is still owed on an invoice or bill, or still to be used of a credit (negative).</summary>
        internal static decimal OpenAmount(Company company, XElement ret)
        {
            switch (TypeOf(ret))
            {
                case "Invoice":
                    return Amount(ret, "Subtotal") + Amount(ret, "SalesTaxTotal") - Applied(company, IdOf(ret));
                case "Bill":
                    return Amount(ret, "AmountDue") - Applied(company, IdOf(ret));
                case "CreditMemo":
                    return -(Amount(ret, "TotalAmount") - Applied(company, IdOf(ret)));
                case "VendorCredit":
                    return -Amount(ret, "CreditAmount");
                default:
                    return 0m;
            }
        }

        /// <summary>Whether a transaction is paid; null for a transaction that is not paid at all.</summary>
        internal static bool? IsPaid(Company company, XElement ret)
        {
            string type = TypeOf(ret);
            if (type != "Invoice" && type != "Bill")
                return null;
            return OpenAmount(company, ret) <= 0m;
        }

        internal static XElement EntityRef(XElement ret)
        {
            return EntityRefs.Select(n => ret.Element(n)).FirstOrDefault(r => r != null);
        }

        internal static bool RefMatches(XElement reference, XElement list)
        {
            if (reference == null)
                return false;
            string id = Text(reference, "ListID");
            if (id.Length > 0)
                return id == IdOf(list);
            return String.Equals(Text(reference, "FullName"), Text(list, "FullName"), StringComparison.OrdinalIgnoreCase);
        }

        /// <summary>The open balance of a customer or vendor: its opening balance and what its transactions leave open.</summary>
        internal static decimal Balance(Company company, XElement list)
        {
            decimal balance = Amount(list, "OpenBalance");
            foreach (XElement txn in company.Transactions())
            {
                if (RefMatches(EntityRef(txn), list))
                    balance += OpenAmount(company, txn);
            }
            return balance;
        }

        /// <summary>The balance of a list entity together with those under it (a customer's jobs).</summary>
        internal static decimal TotalBalance(Company company, XElement list)
        {
            string type = TypeOf(list);
            string fullName = Text(list, "FullName");
            return company.All().Where(e => TypeOf(e) == type && (e == list || Text(e, "FullName").StartsWith(fullName + ":", StringComparison.OrdinalIgnoreCase)))
                .Sum(e => Balance(company, e));
        }

        internal static DateTime? ParseDate(string s)
        {
            DateTimeOffset d;
            if (String.IsNullOrEmpty(s) || !DateTimeOffset.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.AssumeLocal, out d))
                return null;
            return d.LocalDateTime;
        }

        /// <summary>A range end from a request: a date alone stands for the whole day.</summary>
        internal static DateTime? RangeEnd(string s, bool to)
        {
            DateTime? d = ParseDate(s);
            if (d != null && to && s.Trim().Length <= 10)
                return d.Value.Date.AddDays(1).AddTicks(-1);
            return d;
        }

        private static readonly Regex MacroPattern = new Regex("^(This|Last|Next)(Calendar|Fiscal)?(Week|Month|Quarter|Year)(ToDate)?$");

        /// <summary>The dates a date macro (Today, ThisMonth, LastFiscalYearToDate, NextFourWeeks…) stands for; null for All.</summary>
        internal static DateTime[] Macro(string macro)
        {
            DateTime today = DateTime.Today;
            switch (macro)
            {
                case "Today": return new[] { today, today };
                case "Yesterday": return new[] { today.AddDays(-1), today.AddDays(-1) };
                case "NextFourWeeks": return new[] { today, today.AddDays(27) };
            }
            Match m = MacroPattern.Match(macro ?? "");
            if (!m.Success)
                return null;
            int step = m.Groups[1].Value == "Last" ? -1 : m.Groups[1].Value == "Next" ? 1 : 0;
            DateTime start;
            DateTime end;
            switch (m.Groups[3].Value)
            {
                case "Week":
                    start = today.AddDays(-(int)today.DayOfWeek).AddDays(7 * step);
                    end = start.AddDays(6);
                    break;
                case "Month":
                    start = new DateTime(today.Year, today.Month, 1).AddMonths(step);
                    end = start.AddMonths(1).AddDays(-1);
                    break;
                case "Quarter":
                    start = new DateTime(today.Year, (today.Month - 1) / 3 * 3 + 1, 1).AddMonths(3 * step);
                    end = start.AddMonths(3).AddDays(-1);
                    break;
                default:
                    start = new DateTime(today.Year, 1, 1).AddYears(step);
                    end = start.AddYears(1).AddDays(-1);
                    break;
            }
            if (m.Groups[4].Success)
                end = step == 0 ? today : start.Add(today - StartOfThis(m.Groups[3].Value, today));
            return new[] { start, end };
        }

        private static DateTime StartOfThis(string unit, DateTime today)
        {
            switch (unit)
            {
                case "Week": return today.AddDays(-(int)today.DayOfWeek);
                case "Month": return new DateTime(today.Year, today.Month, 1);
                case "Quarter": return new DateTime(today.Year, (today.Month - 1) / 3 * 3 + 1, 1);
                default: return new DateTime(today.Year, 1, 1);
            }
        }
    }
}
