// Tests of 003_MelmeTro's qbXML layer (QbXml.Transactions): each runs the public components or
// the provider the way the operations and 001 use them, against the QuickBooks stand-in with the temporary company
// file of OperationTests.

using System;
using System.Data;
using System.IO;
using System.Reflection;
using System.Data.RSSBus.QuickBooks;
using MelmeTro;
using QbXml.Transactions;
using nsoftware.InQB;
using Xunit;

namespace MelmeTro.Tests
{
    public partial class OperationTests
    {
        [Fact]
        public void OpeningTheProviderKeepsTheDefaultCacheFile()
        {
            // Without a cache location the default cache file is MelmeTro.db beside the assembly.
            string cache = Path.Combine(Path.GetDirectoryName(typeof(QuickBooksConnection).Assembly.Location), "MelmeTro.db");
            File.WriteAllText(cache, "cached");
            try
            {
                using (QuickBooksConnection connection = new QuickBooksConnection("user=admin;password=;Application Name=Cylavio;CompanyFile=" + CompanyFile))
                {
                    connection.Open();
                }
                Assert.Equal("cached", File.ReadAllText(cache));
            }
            finally
            {
                File.Delete(cache);
            }
        }

        [Fact]
        public void CacheDeleteScriptGetsEveryColumnOfTheDeletedRow()
        {
            // A cache location with a delete script, and a deleted row of two columns.
            File.WriteAllText(Path.Combine(dir, "cache_delete.rsb"), "");
            CacheConnection cache = new CacheConnection(dir, null, null);
            DataTable table = new DataTable("Accounts");
            table.Columns.Add("Name", typeof(string));
            table.Columns.Add("Balance", typeof(decimal));
            table.Rows.Add("Savings", 12m);
            TableResult row = new TableResult(table);
            row.Read();
            // This build of the provider runs no script; the item handed to it is what the script would see.
            Assert.IsType<NotSupportedException>(Record.Exception(() => typeof(CacheConnection).GetMethod("WriteCacheDelete", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(cache, new object[] { "Accounts", row })).InnerException);

            RSBItem item = (RSBItem)cache.CacheWriter.GetItem();
            Assert.Equal(new[] { "Name", "Balance" }, new[] { item.GetAttr("colName", 0), item.GetAttr("colName", 1) });
            Assert.Equal(new[] { "Savings", "12" }, new[] { item.GetAttr("colValue", 0), item.GetAttr("colValue", 1) });
        }

        [Fact]
        public void TimeTrackingComponentSendsTheEmployeeByNameAndReadsItBack()
        {
            string employeeId = Run("qbAddEmployee", "name=Ann Lee")[0].GetAttr("id");
            ETimeTracking entry = new ETimeTracking();
            entry.SetQBConnectionString("CompanyFile=\"" + CompanyFile + "\"");
            entry.SetEmployeeName("Ann Lee");
            entry.SetTransactionDate("2026-12-10");
            entry.SetDuration("2:00");
            entry.OpenQBConnection();
            entry.doAdd();
            entry.CloseQBConnection();

            Assert.Equal("Ann Lee", entry.GetEmployeeName());
            Assert.Equal(employeeId, entry.GetEmployeeId());
        }
    }
}
