// Tests of 003_MelmeTro's jobs mended after a review: each runs 003's own operations the way the integration
// engine runs them (QbRequestContext.Run) against the QuickBooks stand-in, with a company file in a temporary
// folder.

using System;
using System.Collections.Generic;
using QbXml.Transactions;
using Xunit;

namespace MelmeTro.Tests
{
    // The operations run as in OperationTests (its Run, on its temporary company file).
    public partial class OperationTests
    {
        [Fact]
        public void SalesDocumentsAreAddedForACustomerGivenByIdAlone()
        {
            string customerId = Run("qbAddCustomer", "name=Acme")[0].GetAttr("id");
            Run("qbAddItem", "name=Widget", "type=Service");

            foreach (string document in new[] { "SalesOrder", "Estimate", "SalesReceipt", "CreditMemo" })
            {
                string id = Run("qbAdd" + document, "customerid=" + customerId,
                    "itemname=Widget", "itemquantity=1", "itemrate=10")[0].GetAttr("id");
                Assert.Equal("Acme", Assert.Single(Run("qbGet" + document, "id=" + id)).GetAttr("customername"));
            }
        }

        [Fact]
        public void SalesDocumentsAreMovedToACustomerGivenByIdAlone()
        {
            Run("qbAddCustomer", "name=Acme");
            string otherId = Run("qbAddCustomer", "name=Bolt")[0].GetAttr("id");
            Run("qbAddItem", "name=Widget", "type=Service");

            foreach (string document in new[] { "SalesOrder", "Estimate", "CreditMemo" })
            {
                string id = Run("qbAdd" + document, "customername=Acme",
                    "itemname=Widget", "itemquantity=1", "itemrate=10")[0].GetAttr("id");
                Run("qbUpdate" + document, "id=" + id, "customerid=" + otherId);
                Assert.Equal("Bolt", Assert.Single(Run("qbGet" + document, "id=" + id)).GetAttr("customername"));
            }
        }

        [Fact]
        public void SalesOrderMovedToACustomerByNameTakesItsStoredBillingAddress()
        {
            Run("qbAddCustomer", "name=Acme", "billingline1=1 Acme St");
            Run("qbAddCustomer", "name=Bolt", "billingline1=2 Bolt St");
            Run("qbAddItem", "name=Widget", "type=Service");
            string id = Run("qbAddSalesOrder", "customername=Acme", "itemname=Widget", "itemquantity=1", "itemrate=10")[0].GetAttr("id");

            Run("qbUpdateSalesOrder", "id=" + id, "customername=Bolt");

            Assert.Equal("2 Bolt St", Run("qbGetSalesOrder", "id=" + id)[0].GetAttr("billingline1"));
        }
    }
}
