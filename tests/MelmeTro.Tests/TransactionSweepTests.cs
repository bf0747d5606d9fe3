// Tests of 003_MelmeTro's transaction jobs found wanting in a sweep of their round trips: each runs 003's own
// operations the way the integration engine runs them (QbRequestContext.Run) against the QuickBooks stand-in,
// with a company file in a temporary folder.

using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Security.Cryptography;
using System.Text;
using System.Text.RegularExpressions;
using QbXml.Transactions;
using Xunit;

namespace MelmeTro.Tests
{
    // The operations run as in OperationTests (its Run, on its temporary company file).
    public partial class OperationTests
    {
        [Fact]
        public void BillExpenseLineKeepsItsAccountAmountAndMemo()
        {
            Run("qbAddVendor", "name=SupplyCo");
            Run("qbAddAccount", "name=Office Expense", "type=Expense");
            string id = Run("qbAddBill", "vendorname=SupplyCo", "date=2026-12-02",
                "expenseaccount=Office Expense", "expenseamount=12.50", "expensememo=paper")[0].GetAttr("id");

            RSBItem bill = Assert.Single(Run("qbGetBill", "id=" + id));
            Assert.Equal("Office Expense", bill.GetAttr("expenseaccount"));
            Assert.Equal("12.50", bill.GetAttr("expenseamount"));
            Assert.Equal("paper", bill.GetAttr("expensememo"));
            Assert.Equal("12.50", bill.GetAttr("amount"));
        }

        [Fact]
        public void EstimateKeepsItsMemoDueDateAndBillingAddress()
        {
            Run("qbAddCustomer", "name=Acme");
            Run("qbAddItem", "name=Widget", "type=Service");
            string id = Run("qbAddEstimate", "customername=Acme", "date=2026-12-05", "duedate=2026-12-20", "memo=spring offer",
                "billingline1=5 Oak St", "itemname=Widget", "itemquantity=2", "itemrate=10")[0].GetAttr("id");

            RSBItem estimate = Assert.Single(Run("qbGetEstimate", "id=" + id));
            Assert.Equal("spring offer", estimate.GetAttr("memo"));
            Assert.Equal("2026-12-20", estimate.GetAttr("duedate"));
            Assert.Equal("5 Oak St", estimate.GetAttr("billingline1"));
            Assert.Equal("", estimate.GetAttr("taxagencyid"));
        }

        [Fact]
        public void InvoiceKeepsItsBalanceAppliedAmountAndTemplateApart()
        {
            Run("qbAddAccount", "name=Fx Receivables", "type=AccountsReceivable");
            Run("qbAddCustomer", "name=Acme");
            Run("qbAddItem", "name=Widget", "type=Service");
            string id = Run("qbAddInvoice", "customername=Acme", "account=Fx Receivables",
                "itemname=Widget", "itemquantity=30", "itemrate=10")[0].GetAttr("id");
            Run("qbAddReceivePayment", "customername=Acme", "amount=150", "autoapply=Custom",
                "appliedtorefid=" + id, "appliedtopaymentamount=150");

            RSBItem invoice = Assert.Single(Run("qbGetInvoice", "id=" + id));
            Assert.Equal("150.00", invoice.GetAttr("balance"));
            Assert.Equal("-150.00", invoice.GetAttr("appliedamount"));
            Assert.Equal("Fx Receivables", invoice.GetAttr("account"));

            string file = Path.Combine(dir, "invoice.xml");
            Run("qbAddInvoice", "customername=Acme", "template=Intuit Product Invoice", "ponumber=PO-7", "linktotxnid=" + id,
                "itemname=Widget", "writetofile=" + file);
            string request = File.ReadAllText(file);
            Assert.Contains("<TemplateRef><FullName>Intuit Product Invoice</FullName></TemplateRef>", request);
            Assert.Contains("<PONumber>PO-7</PONumber>", request);
            Assert.Contains("<LinkToTxnID>" + id + "</LinkToTxnID>", request);
        }

        [Fact]
        public void TimeTrackingTakesItsDurationInHoursAndMinutes()
        {
            Run("qbAddEmployee", "name=Ann Lee");
            string id = Run("qbAddTimeTracking", "employeename=Ann Lee", "date=2026-12-10", "duration=2:30")[0].GetAttr("id");

            Assert.Equal("2:30", Assert.Single(Run("qbGetTimeTracking", "id=" + id)).GetAttr("duration"));

            id = Run("qbAddTimeTracking", "employeename=Ann Lee", "date=2026-12-11", "duration=3:")[0].GetAttr("id");
            Assert.Equal("3:00", Assert.Single(Run("qbGetTimeTracking", "id=" + id)).GetAttr("duration"));
        }

        [Fact]
        public void UnpaidTransactionsLeaveOutThePaidInvoice()
        {
            Run("qbAddCustomer", "name=Acme");
            Run("qbAddItem", "name=Widget", "type=Service");
            string paid = Run("qbAddInvoice", "customername=Acme", "itemname=Widget", "itemquantity=1", "itemrate=100")[0].GetAttr("id");
            string open = Run("qbAddInvoice", "customername=Acme", "itemname=Widget", "itemquantity=1", "itemrate=40")[0].GetAttr("id");
            Run("qbAddReceivePayment", "customername=Acme", "amount=100", "autoapply=Custom",
                "appliedtorefid=" + paid, "appliedtopaymentamount=100");

            List<RSBItem> unpaid = Run("qbSearchTransactions", "type=Invoice", "paidstatus=UNPAID");

            Assert.Equal(open, Assert.Single(unpaid).GetAttr("id"));
        }

        [Fact]
        public void VendorCreditLineAfterADeletedOneIsUpdated()
        {
            Run("qbAddVendor", "name=SupplyCo");
            Run("qbAddItem", "name=Widget", "type=Service");
            Run("qbAddItem", "name=Gadget", "type=Service");
            RSBItem added = Run("qbAddVendorCredit", "vendorname=SupplyCo", "date=2026-12-01",
                "itemname=Widget", "itemamount=10", "itemname=Gadget", "itemamount=20")[0];

            RSBItem updated = Assert.Single(Run("qbUpdateVendorCredit", "qbxmlversion=8.0", "id=" + added.GetAttr("id"),
                "itemlineid=" + added.GetAttr("itemlineid", 0), "item_behavior=DELETE", "itemamount=10",
                "itemlineid=" + added.GetAttr("itemlineid", 1), "item_behavior=UPDATE", "itemamount=25"));
            Assert.Equal("Gadget", updated.GetAttr("itemname"));
            Assert.Equal("25", updated.GetAttr("itemamount"));
        }

        [Fact]
        public void PurchaseOrderLineAfterADeletedOneIsUpdated()
        {
            Run("qbAddVendor", "name=SupplyCo");
            Run("qbAddItem", "name=Widget", "type=Service");
            Run("qbAddItem", "name=Gadget", "type=Service");
            RSBItem added = Run("qbAddPurchaseOrder", "vendorname=SupplyCo", "terms=", "itemname=Widget", "itemquantity=1",
                "itemname=Gadget", "itemquantity=2")[0];

            RSBItem updated = Assert.Single(Run("qbUpdatePurchaseOrder", "id=" + added.GetAttr("id"), "terms=",
                "itemlineid=" + added.GetAttr("itemlineid", 0), "item_behavior=DELETE", "itemquantity=1",
                "itemlineid=" + added.GetAttr("itemlineid", 1), "item_behavior=UPDATE", "itemquantity=5"));
            Assert.Equal("Gadget", updated.GetAttr("itemname"));
            Assert.Equal("5", updated.GetAttr("itemquantity"));
        }

        [Fact]
        public void DepositToAnAccountTheFileLacksIsRefused()
        {
            Run("qbAddAccount", "name=Rental Income", "type=Income");

            Exception e = Assert.ThrowsAny<Exception>(() => Run("qbAddDeposit", "deposittoaccount=Petty Cash",
                "itemaccount=Rental Income", "itemamount=100"));
            Assert.Contains("\"Petty Cash\"", e.Message);
            Assert.DoesNotContain("Petty Cash", File.ReadAllText(CompanyFile));
        }

        [Fact]
        public void OAuthSignsASecondAuthorizationStringAfresh()
        {
            var oauth = new MelmeTro.oputils.oauth.OAuth(null);
            oauth.SetClientId("key");
            oauth.SetClientSecret("secret");
            oauth.SetToken("tok");
            oauth.SetTokenSecret("tsecret");
            Func<string, Dictionary<string, string>> check = url =>
            {
                var p = new Dictionary<string, string>();
                foreach (Match m in Regex.Matches(oauth.Do_GetAuthorizationString("GET", url), "(\\w+)=\"([^\"]*)\""))
                    p[m.Groups[1].Value] = m.Groups[2].Value;
                var pairs = p.Keys.Where(k => k != "oauth_signature").Select(k => k + "=" + p[k]).OrderBy(x => x, StringComparer.Ordinal);
                string text = "GET&" + Uri.EscapeDataString(url) + "&" + Uri.EscapeDataString(string.Join("&", pairs));
                using (var hmac = new HMACSHA1(Encoding.UTF8.GetBytes("secret&tsecret")))
                    Assert.Equal(Convert.ToBase64String(hmac.ComputeHash(Encoding.UTF8.GetBytes(text))), Uri.UnescapeDataString(p["oauth_signature"]));
                return p;
            };

            string nonce = check("http://example.com/a")["oauth_nonce"];
            Assert.NotEqual(nonce, check("http://example.com/b")["oauth_nonce"]);
        }
    }
}
