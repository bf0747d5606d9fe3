// Tests of 003_MelmeTro's jobs: each runs 003's own operations the way the integration engine runs them
// (QbRequestContext.Run: create the operation, hand it the inputs with the declared defaults, Exec, collect the
// pushed items) against the QuickBooks stand-in, with a company file in a temporary folder.

using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Reflection;
using MelmeTro;
using QbXml.Transactions;
using Xunit;

namespace MelmeTro.Tests
{
    public partial class OperationTests : IDisposable
    {
        private readonly string dir = Path.Combine(Path.GetTempPath(), "melmetro-tests-" + Guid.NewGuid().ToString("N"));
        private readonly QbSessionScope session = new QbSessionScope();

        public OperationTests()
        {
            Directory.CreateDirectory(dir);
        }

        public void Dispose()
        {
            Directory.Delete(dir, true);
        }

        private string CompanyFile
        {
            get { return Path.Combine(dir, "Company.xml"); }
        }

        private class Collector : RSBCallback
        {
            public readonly List<RSBItem> Items = new List<RSBItem>();

            public void FireItem(RSBItem item)
            {
                Items.Add(item);
            }
        }

        /// <summary>Runs the operation on the temporary company file with name=value inputs (a repeated name adds a value).</summary>
        private List<RSBItem> Run(string operation, params string[] inputs)
        {
            QbItemWrapper input = new QbItemWrapper();
            input.SetAttr("conn", "CompanyFile=\"" + CompanyFile + "\"");
            foreach (string pair in inputs)
            {
                int eq = pair.IndexOf('=');
                input.SetAttr(pair.Substring(0, eq) + "#", pair.Substring(eq + 1));
            }
            Collector collector = new Collector();
            QbRequestContext.Run(operation, input, collector, session);
            return collector.Items;
        }

        [Fact]
        public void CustomerIsAddedReadUpdatedAndDeleted()
        {
            string id = Run("qbAddCustomer", "name=Alice Brown", "phone=555-0100")[0].GetAttr("id");

            RSBItem got = Assert.Single(Run("qbGetCustomer", "id=" + id));
            Assert.Equal("Alice Brown", got.GetAttr("name"));
            Assert.Equal("555-0100", got.GetAttr("phone"));

            Run("qbUpdateCustomer", "id=" + id, "phone=555-0199");
            Assert.Equal("555-0199", Run("qbGetCustomer", "id=" + id)[0].GetAttr("phone"));

            RSBItem deleted = Assert.Single(Run("qbDeleteCustomer", "id=" + id));
            Assert.Equal("true", deleted.GetAttr("success"));
            Assert.Empty(Run("qbGetCustomer", "id=" + id));
        }

        [Fact]
        public void GenericAddAddsTheObjectFromItsProperties()
        {
            string id = Run("qbAdd", "objectname=Customer", "property=Name", "propertyvalue=Zed")[0].GetAttr("ListID");

            RSBItem got = Assert.Single(Run("qbGetCustomer", "id=" + id));
            Assert.Equal("Zed", got.GetAttr("name"));
        }

        [Fact]
        public void GenericAddUpdateAndDeleteWithRawXmlPushTheResponse()
        {
            const string head = "<?xml version=\"1.0\"?><?qbxml version=\"13.0\"?><QBXML><QBXMLMsgsRq onError=\"stopOnError\">";
            const string tail = "</QBXMLMsgsRq></QBXML>";

            RSBItem added = Assert.Single(Run("qbAdd", "objectname=Customer",
                "rawxml=" + head + "<CustomerAddRq><CustomerAdd><Name>Zed</Name></CustomerAdd></CustomerAddRq>" + tail));
            Assert.Equal("Zed", added.GetAttr("Name"));

            RSBItem updated = Assert.Single(Run("qbUpdate", "objectname=Customer", "rawxml=" + head + "<CustomerModRq><CustomerMod><ListID>"
                + added.GetAttr("ListID") + "</ListID><EditSequence>" + added.GetAttr("EditSequence") + "</EditSequence><Phone>555-0101</Phone>"
                + "</CustomerMod></CustomerModRq>" + tail));
            Assert.Equal("555-0101", updated.GetAttr("Phone"));

            RSBItem deleted = Assert.Single(Run("qbDelete", "rawxml=" + head + "<ListDelRq><ListDelType>Customer</ListDelType><ListID>"
                + added.GetAttr("ListID") + "</ListID></ListDelRq>" + tail));
            Assert.Equal("Zed", deleted.GetAttr("FullName"));
        }

        [Fact]
        public void InvoiceWithLinesIsAddedAndReadBack()
        {
            Run("qbAddCustomer", "name=Acme");
            Run("qbAddItem", "name=Widget", "type=Service", "price=10");
            string id = Run("qbAddInvoice", "customername=Acme",
                "itemname=Widget", "itemquantity=2", "itemrate=10",
                "itemname=Widget", "itemquantity=5", "itemrate=3")[0].GetAttr("id");

            RSBItem invoice = Assert.Single(Run("qbGetInvoice", "id=" + id));
            Assert.Equal("Acme", invoice.GetAttr("customername"));
            Assert.Equal(2, invoice.GetAttrCount("itemname"));
            Assert.Equal("Widget", invoice.GetAttr("itemname", 1));
            Assert.Equal("2", invoice.GetAttr("itemquantity", 0));
            Assert.Equal("5", invoice.GetAttr("itemquantity", 1));
            Assert.Equal("35.00", invoice.GetAttr("subtotal"));
        }

        [Fact]
        public void InvoiceLineIsUpdatedThroughItsLineId()
        {
            Run("qbAddCustomer", "name=Acme");
            Run("qbAddItem", "name=Widget", "type=Service", "price=10");
            string id = Run("qbAddInvoice", "customername=Acme",
                "itemname=Widget", "itemquantity=2", "itemrate=10",
                "itemname=Widget", "itemquantity=1", "itemrate=3")[0].GetAttr("id");
            string lineId = Run("qbGetInvoice", "id=" + id)[0].GetAttr("itemlineid", 0);

            Run("qbUpdateInvoice", "id=" + id, "item_behavior=UPDATE", "itemlineid=" + lineId, "itemquantity=7");

            RSBItem invoice = Assert.Single(Run("qbGetInvoice", "id=" + id));
            Assert.Equal(lineId, invoice.GetAttr("itemlineid", 0));
            Assert.Equal("7", invoice.GetAttr("itemquantity", 0));
            Assert.Equal("1", invoice.GetAttr("itemquantity", 1));
            Assert.Equal("73.00", invoice.GetAttr("subtotal"));
        }

        [Fact]
        public void InvoiceLineAfterADeletedLineIsUpdatedThroughItsLineId()
        {
            Run("qbAddCustomer", "name=Acme");
            Run("qbAddItem", "name=Widget", "type=Service", "price=10");
            string id = Run("qbAddInvoice", "customername=Acme",
                "itemname=Widget", "itemquantity=1", "itemrate=10",
                "itemname=Widget", "itemquantity=2", "itemrate=10")[0].GetAttr("id");
            RSBItem before = Run("qbGetInvoice", "id=" + id)[0];

            Run("qbUpdateInvoice", "id=" + id, "item_behavior=DELETE", "itemlineid=" + before.GetAttr("itemlineid", 0), "itemquantity=",
                "item_behavior=UPDATE", "itemlineid=" + before.GetAttr("itemlineid", 1), "itemquantity=7");

            RSBItem invoice = Assert.Single(Run("qbGetInvoice", "id=" + id));
            Assert.Equal(before.GetAttr("itemlineid", 1), invoice.GetAttr("itemlineid", 0));
            Assert.Equal("7", invoice.GetAttr("itemquantity", 0));
            Assert.Equal("70.00", invoice.GetAttr("subtotal"));
        }

        [Fact]
        public void ReceivePaymentUpdateAddsAnAppliedToLineBesideTheExistingOne()
        {
            Run("qbAddCustomer", "name=Acme");
            Run("qbAddItem", "name=Widget", "type=Service");
            string first = Run("qbAddInvoice", "customername=Acme", "itemname=Widget", "itemquantity=1", "itemrate=100")[0].GetAttr("id");
            string second = Run("qbAddInvoice", "customername=Acme", "itemname=Widget", "itemquantity=1", "itemrate=40")[0].GetAttr("id");
            string id = Run("qbAddReceivePayment", "customername=Acme", "amount=140", "autoapply=Custom",
                "appliedtorefid=" + first, "appliedtopaymentamount=100")[0].GetAttr("id");

            Run("qbUpdateReceivePayment", "id=" + id, "appliedto_behavior=ADD", "appliedtorefid=" + second, "appliedtopaymentamount=40");

            RSBItem payment = Assert.Single(Run("qbGetReceivePayment", "id=" + id));
            Assert.Equal(2, payment.GetAttrCount("appliedtorefid"));
            Assert.Equal(first, payment.GetAttr("appliedtorefid", 0));
            Assert.Equal(second, payment.GetAttr("appliedtorefid", 1));
        }

        [Fact]
        public void SalesReceiptIsAddedWithItsBillingAddress()
        {
            Run("qbAddCustomer", "name=Acme");
            Run("qbAddItem", "name=Widget", "type=Service", "price=10");
            string id = Run("qbAddSalesReceipt", "customername=Acme", "billingline1=1 Main St", "billingcity=Springfield",
                "itemname=Widget", "itemquantity=2", "itemrate=10")[0].GetAttr("id");

            RSBItem receipt = Assert.Single(Run("qbGetSalesReceipt", "id=" + id));
            Assert.Equal("1 Main St", receipt.GetAttr("billingline1"));
            Assert.Equal("Springfield", receipt.GetAttr("billingcity"));
            Assert.Equal("20.00", receipt.GetAttr("subtotal"));
        }

        [Fact]
        public void SalesReceiptTakesTheCustomersStoredBillingAddress()
        {
            Run("qbAddCustomer", "name=Acme", "billingline1=9 Elm St");
            Run("qbAddItem", "name=Widget", "type=Service", "price=10");
            string id = Run("qbAddSalesReceipt", "customername=Acme", "itemname=Widget", "itemquantity=1", "itemrate=10")[0].GetAttr("id");

            Assert.Equal("9 Elm St", Run("qbGetSalesReceipt", "id=" + id)[0].GetAttr("billingline1"));
        }

        [Fact]
        public void DepositLineAfterADeletedLineIsUpdatedThroughItsLineId()
        {
            Run("qbAddAccount", "name=Operational", "type=Bank");
            Run("qbAddAccount", "name=Rental Income", "type=Income");
            string id = Run("qbAddDeposit", "deposittoaccount=Operational",
                "itemaccount=Rental Income", "itemamount=100", "itemaccount=Rental Income", "itemamount=50")[0].GetAttr("id");
            RSBItem before = Run("qbGetDeposit", "id=" + id)[0];

            Run("qbUpdateDeposit", "id=" + id, "item_behavior=DELETE", "itemlineid=" + before.GetAttr("itemlineid", 0), "itemmemo=",
                "item_behavior=UPDATE", "itemlineid=" + before.GetAttr("itemlineid", 1), "itemmemo=R-2");

            RSBItem deposit = Assert.Single(Run("qbGetDeposit", "id=" + id));
            Assert.Equal(before.GetAttr("itemlineid", 1), deposit.GetAttr("itemlineid", 0));
            Assert.Equal("R-2", deposit.GetAttr("itemmemo", 0));
        }

        [Fact]
        public void BillPaymentUpdateAddsAnAppliedToLineBesideTheExistingOne()
        {
            Run("qbAddVendor", "name=SupplyCo");
            Run("qbAddAccount", "name=Office Expense", "type=Expense");
            Run("qbAddAccount", "name=Checking", "type=Bank");
            string first = Run("qbAddBill", "vendorname=SupplyCo", "date=2026-12-02", "expenseaccount=Office Expense", "expenseamount=100")[0].GetAttr("id");
            string second = Run("qbAddBill", "vendorname=SupplyCo", "date=2026-12-02", "expenseaccount=Office Expense", "expenseamount=40")[0].GetAttr("id");
            string id = Run("qbAddBillPaymentCheck", "payeename=SupplyCo", "bankaccountname=Checking", "date=2026-12-03",
                "appliedtorefid=" + first, "appliedtoamount=100")[0].GetAttr("id");

            Run("qbUpdateBillPaymentCheck", "id=" + id, "appliedto_behavior=ADD", "appliedtorefid=" + second, "appliedtoamount=40");

            RSBItem payment = Assert.Single(Run("qbGetBillPaymentCheck", "id=" + id));
            Assert.Equal(2, payment.GetAttrCount("appliedtorefid"));
            Assert.Equal(first, payment.GetAttr("appliedtorefid", 0));
            Assert.Equal(second, payment.GetAttr("appliedtorefid", 1));
        }

        [Fact]
        public void CustomerShipToAddressesLeftOutAreDeletedWhenAsked()
        {
            string id = Run("qbAddCustomer", "qbxmlversion=13.0", "name=Acme", "shiptoname=Home", "shiptoaddr1=1 Main St",
                "shiptoname=Work", "shiptoaddr1=2 Side St")[0].GetAttr("id");

            Run("qbUpdateCustomer", "qbxmlversion=13.0", "id=" + id, "shiptobehavior=UPDATE", "shiptoname=Home", "shiptocity=Springfield",
                "deleteabsentlines=CustomerShippingAddresses");

            RSBItem shipTo = Assert.Single(Run("qbGetCustomer", "qbxmlversion=13.0", "id=" + id, "outputitem=shipto"));
            Assert.Equal("Home", shipTo.GetAttr("shiptoname"));
            Assert.Equal("Springfield", shipTo.GetAttr("shiptocity"));
        }

        [Fact]
        public void EmployeeIsAddedAndReadBack()
        {
            string id = Run("qbAddEmployee", "name=Ann Lee")[0].GetAttr("id");

            RSBItem employee = Assert.Single(Run("qbGetEmployee", "id=" + id));
            Assert.Equal(id, employee.GetAttr("id"));
            Assert.Equal("", employee.GetAttr("sicktimeaccrualperiod"));
        }

        [Fact]
        public void SearchReturnsTheStoredRecordsUpToMaxResultsThroughAnIterator()
        {
            foreach (string name in new[] { "Ann", "Ben", "Cat" })
            {
                Run("qbAddCustomer", "name=" + name);
            }
            string log = Path.Combine(dir, "search.log");

            List<RSBItem> found = Run("qbSearchCustomer", "maxresults=2", "logfile=" + log);

            Assert.Equal(new[] { "Ann", "Ben" }, found.ConvertAll(i => i.GetAttr("name")));
            Assert.False(string.IsNullOrEmpty(found[0].GetAttr("id")));
            string request = File.ReadAllText(log);
            Assert.Contains("<CustomerQueryRq iterator=\"Start\">", request);
            Assert.Contains("<MaxReturned>2</MaxReturned>", request);
        }

        [Fact]
        public void SearchWithAPageSizeGoesOnToItsNextPage()
        {
            foreach (string name in new[] { "Ann", "Ben", "Cat" })
            {
                Run("qbAddCustomer", "name=" + name);
            }

            List<RSBItem> first = Run("qbSearchCustomer", "pagesize=2", "connectionguid=" + dir);
            List<RSBItem> second = Run("qbSearchCustomer", "pagesize=2", "connectionguid=" + dir, "rows@next=" + first[1].GetAttr("rows@next"));

            Assert.Equal("Cat", Assert.Single(second).GetAttr("name"));
        }

        [Fact]
        public void ReportRowsAreComputedFromTheTransactionsOfTheChosenTypes()
        {
            Run("qbAddCustomer", "name=Acme");
            Run("qbAddItem", "name=Widget", "type=Service");
            Run("qbAddInvoice", "customername=Acme", "itemname=Widget", "itemquantity=4", "itemrate=2.5");
            Run("qbAddEstimate", "customername=Acme", "itemname=Widget", "itemquantity=1", "itemrate=7");

            List<RSBItem> rows = Run("qbReportGeneralSummary", "reporttype=SALESBYCUSTOMERSUMMARY", "summarizerowsby=Customer",
                "transactiontypes=Invoice");

            RSBItem acme = rows.Find(r => r.GetAttr("rowtype") == "DataRow");
            Assert.Equal("Acme", acme.GetAttr("column_value", 0));
            Assert.Equal("10.00", acme.GetAttr("column_value", 1));
        }

        [Fact]
        public void ItemCountFormatterCountsPackedLineItems()
        {
            Assert.Equal("3", new MelmeTro.Formatters.getitemcount().Format(new[] { "Widget+Gadget+Gizmo" }, new string[0]));
        }

        [Fact]
        public void DeletingAnUnknownIdReportsItCouldNotBeFound()
        {
            RSBException e = Assert.ThrowsAny<RSBException>(() => Run("qbDeleteCustomer", "id=80000099-1"));
            Assert.EndsWith("could not be found in QuickBooks.", e.Message);
        }

        [Fact]
        public void WriteToFileSavesTheRequestInsteadOfSendingIt()
        {
            string file = Path.Combine(dir, "request.xml");

            RSBItem item = Assert.Single(Run("qbAddCustomer", "name=Zed", "writetofile=" + file));

            Assert.Contains(file, item.GetAttr("writetofile"));
            Assert.Contains("<CustomerAddRq><CustomerAdd><Name>Zed</Name>", File.ReadAllText(file));
            Assert.False(File.Exists(CompanyFile) && File.ReadAllText(CompanyFile).Contains("Zed"));
        }

        [Fact]
        public void AccountWriteToFileSavesTheAddRequestInsteadOfSendingIt()
        {
            string file = Path.Combine(dir, "account.xml");

            Run("qbAddAccount", "name=Savings", "type=Bank", "writetofile=" + file);

            Assert.Contains("<AccountAddRq><AccountAdd><Name>Savings</Name>", File.ReadAllText(file));
            Assert.Empty(Run("qbSearchAccount", "name=Savings"));
        }

        [Fact]
        public void RemoteConnectorLicenceCheckRefuses()
        {
            // The Remote Connector component is internal to 003; it is created as the connector service creates it.
            Type connector = typeof(QbRequestContext).Assembly.GetType("nsoftware.InQB.Qbconnector", true);
            TargetInvocationException e = Assert.Throws<TargetInvocationException>(() => Activator.CreateInstance(connector, true));
            Assert.IsAssignableFrom<LicenseException>(e.InnerException);
        }
    }
}
