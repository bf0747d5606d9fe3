// Tests of 003_MelmeTro's qbXML layer (QbXml.Transactions): each runs the public components or
// the provider the way the operations and 001 use them, against the QuickBooks stand-in with the temporary company
// file of OperationTests.

using System.IO;
using System.Data.RSSBus.QuickBooks;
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
