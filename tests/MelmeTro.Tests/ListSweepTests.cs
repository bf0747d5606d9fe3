// Tests of 003_MelmeTro's list jobs found wrong in a sweep of their round trips: each runs 003's own operations the
// way the integration engine runs them (QbRequestContext.Run) against the QuickBooks stand-in, with a company file
// in a temporary folder.

using System;
using System.Collections.Generic;
using System.IO;
using MelmeTro;
using QbXml.Transactions;
using Xunit;

namespace MelmeTro.Tests
{
    // The operations run as in OperationTests (its Run, on its temporary company file).
    public partial class OperationTests
    {
        [Fact]
        public void EmployeeSickHoursKeepTheirFieldsAndAreUpdated()
        {
            string id = Run("qbAddEmployee", "name=Fay Wu", "sicktimeaccrualstartdate=2026-01-01",
                "sicktimeavailable=4:00", "sicktimemaximum=40:00", "sicktimeused=2:00")[0].GetAttr("id");

            RSBItem employee = Assert.Single(Run("qbGetEmployee", "id=" + id));
            Assert.Equal("2026-01-01", employee.GetAttr("sicktimeaccrualstartdate"));
            Assert.Equal("4:00", employee.GetAttr("sicktimeavailable"));
            Assert.Equal("40:00", employee.GetAttr("sicktimemaximum"));
            Assert.Equal("2:00", employee.GetAttr("sicktimeused"));

            Run("qbUpdateEmployee", "id=" + id, "sicktimeused=3:00");
            employee = Assert.Single(Run("qbGetEmployee", "id=" + id));
            Assert.Equal("3:00", employee.GetAttr("sicktimeused"));
            Assert.Equal("40:00", employee.GetAttr("sicktimemaximum"));
        }

        [Fact]
        public void GroupItemLinesNameTheirItems()
        {
            Run("qbAddItem", "name=Widget", "type=Service", "price=10");
            Run("qbAddItem", "name=Gadget", "type=Service", "price=4");
            string id = Run("qbAddItem", "name=Kit", "type=Group",
                "lineitemname=Widget", "lineitemquantity=2", "lineitemname=Gadget", "lineitemquantity=5")[0].GetAttr("id");

            RSBItem kit = Assert.Single(Run("qbGetItem", "id=" + id));
            Assert.Equal(2, kit.GetAttrCount("lineitemname"));
            Assert.Equal("Widget", kit.GetAttr("lineitemname", 0));
            Assert.Equal("Gadget", kit.GetAttr("lineitemname", 1));
            Assert.Equal("5", kit.GetAttr("lineitemquantity", 1));
        }

        [Fact]
        public void ConnectionTestAndCloseReportSuccess()
        {
            Run("qbAddCustomer", "name=Acme");
            Assert.Equal("true", Assert.Single(Run("quickbooksadoTestConnection")).GetAttr("success"));
            Assert.Equal("true", Assert.Single(Run("quickbooksadoCloseConnection")).GetAttr("success"));
        }

        [Fact]
        public void CompanyNamesTheFileTheConnectionOpened()
        {
            Assert.Equal(CompanyFile, Assert.Single(Run("qbGetCompany")).GetAttr("openedcompanyfile"));
        }

        [Fact]
        public void DepositSearchFiltersByTheReferenceNumberItsInfoNames()
        {
            Run("qbAddAccount", "name=Checking", "type=Bank");
            Run("qbAddAccount", "name=Rental Income", "type=Income");
            Run("qbAddDeposit", "deposittoaccount=Checking", "itemaccount=Rental Income", "itemamount=100");

            Assert.Single(Run("qbSearchDeposit"));
            Assert.Empty(Run("qbSearchDeposit", "referencenumber=D-9"));
        }

        [Fact]
        public void SearchGivenABadNextPageTokenFailsAsASearchAndClosesItsConnection()
        {
            Run("qbAddCustomer", "name=Acme");
            Run("qbAddItem", "name=Widget", "type=Service");
            Run("qbAddAccount", "name=Shrinkage", "type=CostOfGoodsSold");
            Run("qbAddItem", "name=Bolt", "type=Inventory");
            foreach (string n in new[] { "1", "2", "3" })
            {
                Run("qbAddEstimate", "customername=Acme", "itemname=Widget", "itemquantity=" + n, "itemrate=7");
                Run("qbAddInventoryAdjustment", "account=Shrinkage", "itemname=Bolt", "itemquantitydiff=" + n);
            }

            foreach (string op in new[] { "qbSearchEstimate", "qbSearchInventoryAdjustment" })
            {
                string guid = op + dir;
                Assert.Equal(2, Run(op, "pagesize=2", "connectionguid=" + guid).Count);
                Assert.ThrowsAny<RSBException>(() => Run(op, "pagesize=2", "connectionguid=" + guid, "rows@next=two"));
                Assert.ThrowsAny<RSBException>(() => Run(op, "pagesize=2", "connectionguid=" + guid, "rows@next=2"));
            }
        }
    }
}
