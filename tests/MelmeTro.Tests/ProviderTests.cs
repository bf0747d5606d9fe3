// Tests of 003_MelmeTro's ADO.NET provider as 001_PelveNex uses it for its QuickBooks export: its SQL runs through
// QuickBooksConnection with 001's own connection string, which names no company file, so the QuickBooks stand-in
// opens its default one (Company.xml in QuickBooks under the application data folder); the test points the
// application data folder (XDG_CONFIG_HOME under Mono) at a temporary folder.

using System;
using System.Collections;
using System.Data;
using System.IO;
using System.Data.RSSBus.QuickBooks;
using Xunit;

namespace MelmeTro.Tests
{
    public class ProviderTests : IDisposable
    {
        // 001_PelveNex's connection string (PanelAccountingModule.CreateQBConnectionString).
        private const string ConnectionString = "user=admin;password=;Application Name=Cylavio;";

        private readonly string dir = Path.Combine(Path.GetTempPath(), "melmetro-provider-" + Guid.NewGuid().ToString("N"));
        private readonly string configHome = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME");

        public ProviderTests()
        {
            Directory.CreateDirectory(dir);
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", dir);
        }

        public void Dispose()
        {
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", configHome);
            Directory.Delete(dir, true);
        }

        // PanelAccountingModule.QBGetTable, with the test's own values as parameters.
        private static DataTable GetTable(string sql, params QuickBooksParameter[] parameters)
        {
            QuickBooksDataAdapter adapter = new QuickBooksDataAdapter(sql, new QuickBooksConnection(ConnectionString));
            adapter.SelectCommand.Parameters.AddRange(parameters);
            DataTable table = new DataTable();
            adapter.Fill(table);
            return table;
        }

        // PanelAccountingModule.QBRunSQLCommand.
        private static string RunCommand(string sql)
        {
            QuickBooksConnection connection = new QuickBooksConnection(ConnectionString);
            new QuickBooksCommand(sql, connection).ExecuteNonQuery();
            Hashtable result = connection.GetLastResult();
            return (string)result["id"];
        }

        [Fact]
        public void GuestPaymentsAreExportedAsADepositWhoseLinesAreFoundAgain()
        {
            RunCommand("INSERT INTO Accounts (Name, Type) VALUES ('Operational', 'Bank')");
            RunCommand("INSERT INTO Accounts (Name, Type) VALUES ('Guest Deposits', 'OtherCurrentLiability')");
            RunCommand("INSERT INTO Vendors (Name) VALUES ('Booking Agent')");

            DataTable banks = GetTable("SELECT Name, Type FROM Accounts where Type = 'BANK'");
            Assert.Equal("Operational", Assert.Single(banks.Select())["Name"]);
            Assert.Equal("Booking Agent", Assert.Single(GetTable("SELECT Name FROM Vendors").Select())["Name"]);

            string id = RunCommand("INSERT INTO Deposits (DepositToAccount, Memo, ItemAggregate) Values ('Operational', 'Guest Payments', "
                + "'<DepositLineItems><Row><ItemAccount>Guest Deposits</ItemAccount><ItemAmount>120.50</ItemAmount>"
                + "<ItemMemo>R-1001</ItemMemo><ItemEntityName>Booking Agent</ItemEntityName></Row>"
                + "<Row><ItemAccount>Guest Deposits</ItemAccount><ItemAmount>80</ItemAmount><ItemMemo>R-1002</ItemMemo></Row>"
                + "</DepositLineItems>')");
            Assert.False(string.IsNullOrEmpty(id));

            DataTable lines = GetTable("SELECT ItemLineId, ItemMemo, ItemAmount, ID FROM DepositLineItems WHERE DepositId = @id",
                new QuickBooksParameter("@id", id));
            Assert.Equal(2, lines.Rows.Count);
            Assert.Equal("R-1001", lines.Rows[0]["ItemMemo"]);
            Assert.Equal(80m, Convert.ToDecimal(lines.Rows[1]["ItemAmount"]));
            Assert.NotEqual(lines.Rows[0]["ItemLineId"], lines.Rows[1]["ItemLineId"]);
            Assert.Equal(id + "|" + lines.Rows[0]["ItemLineId"], lines.Rows[0]["ID"]);
        }

        [Fact]
        public void CustomersNamedInConditionsJoinedByOrAreAllFound()
        {
            RunCommand("INSERT INTO Customers (Name) VALUES ('Ann')");
            RunCommand("INSERT INTO Customers (Name) VALUES ('Ben')");
            RunCommand("INSERT INTO Customers (Name) VALUES ('Cat')");

            DataTable found = GetTable("SELECT Name FROM Customers WHERE Name = 'Ann' OR Name = 'Cat'");

            Assert.Equal(new object[] { "Ann", "Cat" }, Array.ConvertAll(found.Select(), r => r["Name"]));
        }

        [Fact]
        public void CustomersWithBalancesInConditionsJoinedByOrAreAllFound()
        {
            RunCommand("INSERT INTO Items (Name, Type) VALUES ('Night', 'Service')");
            RunCommand("INSERT INTO Customers (Name) VALUES ('Ann')");
            RunCommand("INSERT INTO Customers (Name) VALUES ('Cat')");
            RunCommand("EXEC qbAddInvoice @customername = 'Cat', @itemname = 'Night', @itemamount = '170'");

            DataTable found = GetTable("SELECT Name FROM Customers WHERE Balance < 10 OR Balance > 125");

            Assert.Equal(new object[] { "Ann", "Cat" }, Array.ConvertAll(found.Select(), r => r["Name"]));
        }

        [Fact]
        public void ADepositsSecondLineIsUpdatedAndReported()
        {
            RunCommand("INSERT INTO Accounts (Name, Type) VALUES ('Operational', 'Bank')");
            RunCommand("INSERT INTO Accounts (Name, Type) VALUES ('Rental Income', 'Income')");
            string id = RunCommand("INSERT INTO Deposits (DepositToAccount, ItemAggregate) VALUES ('Operational', '<DepositLineItems>"
                + "<Row><ItemAccount>Rental Income</ItemAccount><ItemAmount>100</ItemAmount></Row>"
                + "<Row><ItemAccount>Rental Income</ItemAccount><ItemAmount>50</ItemAmount></Row></DepositLineItems>')");
            object line = GetTable("SELECT ID FROM DepositLineItems WHERE DepositId = @id", new QuickBooksParameter("@id", id)).Rows[1]["ID"];

            QuickBooksConnection connection = new QuickBooksConnection(ConnectionString + "QBXML Version=13.0;");
            QuickBooksCommand update = new QuickBooksCommand("UPDATE DepositLineItems SET ItemMemo = 'R-2' WHERE ID = @line", connection);
            update.Parameters.AddWithValue("@line", line);

            Assert.Equal(1, update.ExecuteNonQuery());
            Assert.Equal(line, connection.GetLastResult()["id"]);
            Assert.Equal("R-2", connection.GetLastResult()["itemmemo"]);
        }

        [Fact]
        public void AnUnknownTableGivesTheProvidersError()
        {
            QuickBooksException e = Assert.Throws<QuickBooksException>(() => GetTable("SELECT Name FROM Vessels"));
            Assert.Contains("Vessels", e.Message);
        }
    }
}
