// Tests of 003_MelmeTro's transaction jobs found wanting in a sweep of their round trips: each runs 003's own
// operations the way the integration engine runs them (QbRequestContext.Run) against the QuickBooks stand-in,
// with a company file in a temporary folder.

using System;
using System.Collections.Generic;
using System.IO;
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
    }
}
