using System;
using System.Collections;
using System.Data;
using System.Data.Common;
using System.IO;
using MelmeTro;

namespace QbXml.Transactions
{
	/// <summary>
	/// The base of the provider's connection: it holds the connection's engine (mk) and answers GetSchema (GetSchemaCollection),
	/// GetLastResult (CopyLastResult) and TestConnection (RunConnectionTest). The constants name the columns of the data source
	/// information row.
	/// </summary>
	public abstract class ProviderConnectionBase : DbConnection
	{
		public const string mo = "SupportsTransactions";
		public const string mp = "SupportsParameters";
		public const string mr = "QuotePrefix";
		public const string na = "QuoteSuffix";
		public const string nb = "ParameterMarker";
		public const string nc = "SupportsSelect";
		public const string nd = "SupportsJoins";
		public const string ne = "SupportsGroupBy";
		public const string nf = "SupportsOrderByAggregates";
		public const string ng = "SupportsBatches";
		public const string m = "IsCaseSensitive";
		public const string t = "SupportsSchemaNames";
		public const string A = "SupportsCatalogNames";
		public const string O = "IdentifierCase";
		public const string s = "IdentifierPattern";
		public const string v = "ParameterMarkerFormat";
		public const string J = "ParameterNameMaxLength";
		public const string C = "DataSourceProductName";
		public const string b = "DataSourceProductVersion";

		internal ProviderSession mk = new ProviderSession();

		/// <summary>The MetaDataCollections (data source information) row.</summary>
		internal abstract DataTable MetaDataCollections();

		/// <summary>Runs a one-parameter query into the table.</summary>
		internal abstract DataTable FillSchemaTable(string query, string paraKey, string paraVal, DataTable table);

		/// <summary>Whether every command runs as one statement (a query processor is set); never in this build.</summary>
		internal bool UsesQueryProcessor() { return false; }

		/// <summary>Before the connection string changes: an open engine is closed.</summary>
		internal void CloseEngine()
		{
			if (mk.IsOpen()) mk.CloseIfOpen();
		}

		/// <summary>The attributes of the last item a statement returned (the id of what was written).</summary>
		internal Hashtable CopyLastResult()
		{
			return mk.LastResult == null ? new Hashtable(StringComparer.OrdinalIgnoreCase) : (Hashtable)mk.LastResult.Clone();
		}

		/// <summary>Opens the connection if needed and asks QuickBooks through the TestConnection bridge operation.</summary>
		internal void RunConnectionTest()
		{
			bool wasOpen = mk.IsOpen();
			if (!wasOpen) Open();
			try
			{
				HostBridge.Call(mk, "quickbooksadoTestConnection", HostBridge.NewItem(mk), null);
			}
			finally
			{
				if (!wasOpen) Close();
			}
		}

		/// <summary>GetSchema: MetaDataCollections/DataSourceInformation, Tables, Columns (restricted by table name).</summary>
		internal DataTable GetSchemaCollection(string collection, string[] restrictions)
		{
			string tableName = null;
			if (restrictions != null)
			{
				foreach (string r in restrictions)
				{
					if (!string.IsNullOrEmpty(r)) tableName = r;
				}
			}
			if (collection == null || collection.Equals("MetaDataCollections", StringComparison.OrdinalIgnoreCase)
				|| collection.Equals("DataSourceInformation", StringComparison.OrdinalIgnoreCase))
			{
				return MetaDataCollections();
			}
			if (collection.Equals("Tables", StringComparison.OrdinalIgnoreCase))
			{
				DataTable tables = new DataTable("Tables");
				tables.Columns.Add("TABLE_NAME", typeof(string));
				tables.Columns.Add("TABLE_TYPE", typeof(string));
				tables.Columns.Add("DESCRIPTION", typeof(string));
				foreach (TableDef t in TableCatalog.Tables)
				{
					if (tableName != null && !ColumnNameComparer.AreEqual(tableName, t.Name)) continue;
					tables.Rows.Add(t.Name, "TABLE", t.Description);
				}
				return tables;
			}
			if (collection.Equals("Columns", StringComparison.OrdinalIgnoreCase))
			{
				DataTable columns = new DataTable("Columns");
				columns.Columns.Add("TABLE_NAME", typeof(string));
				columns.Columns.Add("COLUMN_NAME", typeof(string));
				columns.Columns.Add("ORDINAL_POSITION", typeof(int));
				columns.Columns.Add("DATA_TYPE", typeof(string));
				columns.Columns.Add("IS_KEY", typeof(bool));
				columns.Columns.Add("IS_READONLY", typeof(bool));
				columns.Columns.Add("IS_LIST", typeof(bool));
				columns.Columns.Add("DESCRIPTION", typeof(string));
				foreach (TableDef t in TableCatalog.Tables)
				{
					if (tableName != null && !ColumnNameComparer.AreEqual(tableName, t.Name)) continue;
					for (int i = 0; i < t.Columns.Count; i++)
					{
						ColumnDef c = t.Columns[i];
						columns.Rows.Add(t.Name, c.Name, i + 1, c.DataType, c.IsKey, c.IsReadOnly, c.IsList, c.Description);
					}
				}
				return columns;
			}
			throw new ArgumentException("The schema collection [" + collection + "] is not known. Use MetaDataCollections, DataSourceInformation, Tables or Columns.");
		}
	}

	/// <summary>
	/// The connection's engine: the engine connection with the members the provider's connection drives it
	/// by (options PutSetting, open Open, close CloseIfOpen, state IsOpen, Config) and the last result of a statement.
	/// </summary>
	public class ProviderSession : CacheConnection
	{
		internal Hashtable LastResult;
		/// <summary>The engine session the bridge operations of this connection run in.</summary>
		internal QbSessionScope Scope;
		/// <summary>Set by the connection's licence check; see QuickBooksConnection.EnsureLicense.</summary>
		internal int rt;

		public void CloseIfOpen()
		{
			if (IsOpen()) Close();
		}

		/// <summary>The connection's key.</summary>
		public string GetConnectionKey()
		{
			return ConnectionKey;
		}

		/// <summary>Config("name") reads a setting; Config("name=value") sets it.</summary>
		public string Config(ConfigurationText option)
		{
			if (option.NameIs("Timeout") || option.NameIs("FlatProcedureResults")) return ResolveFlagOption(option);
			if (option.IsRead()) return GetSetting(option.Name) ?? "";
			PutSetting(option.Name, option.Value);
			return "";
		}

		/// <summary>Finalizer cleanup: an engine still open is released.</summary>
		public void ReleaseIfOpen()
		{
			try
			{
				if (IsOpen()) ReleaseConnection();
			}
			catch (Exception)
			{
			}
		}
	}

	/// <summary>The provider's log: the last opened connection's key, log file and verbosity, and the writer (WriteLog).</summary>
	public static class ProviderState
	{
		public static string LastConnectionKey;
		public static string LogFile;
		public static int Verbosity = 1;
		private static readonly object sync = new object();

		/// <summary>Appends the message to the log file when its level is within the verbosity.</summary>
		public static void WriteLog(string connectionKey, string message, int level, string logFile, string baseDirectory, int verbosity)
		{
			if (string.IsNullOrEmpty(logFile) || level > verbosity) return;
			string path = Path.IsPathRooted(logFile) || string.IsNullOrEmpty(baseDirectory) ? logFile : Path.Combine(baseDirectory, logFile);
			lock (sync)
			{
				File.AppendAllText(path, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") + " [" + connectionKey + "] " + message + Environment.NewLine);
			}
		}
	}

	/// <summary>The sys_ tables: sys_tables and sys_tablecolumns, from the provider's table definitions.</summary>
	public class SchemaCatalog
	{
		public enum CatalogAccess { Schema, Metadata }

		private readonly CacheConnection connection;

		public SchemaCatalog(CacheConnection connection) { this.connection = connection; }

		internal DataResult Query(SqlCommand command, AttributeList<ColumnInfo> parameters)
		{
			string name = command.GetSelect().Table.ToLowerInvariant();
			DataTable table = new DataTable(name);
			if (name == "sys_tables")
			{
				table.Columns.Add("TableName", typeof(string));
				table.Columns.Add("Description", typeof(string));
				foreach (TableDef t in TableCatalog.Tables) table.Rows.Add(t.Name, t.Description);
			}
			else if (name == "sys_tablecolumns")
			{
				table.Columns.Add("TableName", typeof(string));
				table.Columns.Add("ColumnName", typeof(string));
				table.Columns.Add("DataType", typeof(string));
				table.Columns.Add("IsKey", typeof(bool));
				table.Columns.Add("IsReadOnly", typeof(bool));
				table.Columns.Add("Description", typeof(string));
				foreach (TableDef t in TableCatalog.Tables)
				{
					foreach (ColumnDef c in t.Columns) table.Rows.Add(t.Name, c.Name, c.DataType, c.IsKey, c.IsReadOnly, c.Description);
				}
			}
			else
			{
				throw new Exception("System table [" + command.GetSelect().Table + "] does not exist. Use sys_tables or sys_tablecolumns.");
			}
			DataTable selected = table;
			SelectStatement select = command.GetSelect();
			if (select.Criteria != null)
			{
				selected = table.Clone();
				foreach (DataRow row in table.Rows)
				{
					if (select.Criteria.Matches(c => table.Columns.Contains(c) ? Convert.ToString(row[c]) : null, parameters)) selected.ImportRow(row);
				}
			}
			if (!select.AllColumns && select.SelectColumns.Count() > 0)
			{
				string[] names = new string[select.SelectColumns.Count()];
				for (int k = 0; k < names.Length; k++) names[k] = selected.Columns[select.SelectColumns.ItemAt(k).Name].ColumnName;
				selected = new DataView(selected).ToTable(name, false, names);
			}
			return new TableResult(selected);
		}
	}

	/// <summary>The files shipped inside the provider: its table definitions (QuickBooksTables.xml).</summary>
	internal partial class PairHolder
	{
		static PairHolder()
		{
			Entries = new KeyedStore<string, string>();
			using (Stream stream = typeof(PairHolder).Assembly.GetManifestResourceStream(TableCatalog.FileName))
			{
				if (stream != null)
				{
					using (StreamReader reader = new StreamReader(stream))
					{
						Entries.Put(TableCatalog.FileName.ToUpperInvariant(), reader.ReadToEnd());
					}
				}
			}
		}

		/// <summary>The shipped file of that (upper-case) name, or null.</summary>
		internal static string GetFile(string name)
		{
			return Entries.Get(name);
		}

		/// <summary>The names of the shipped files.</summary>
		internal static string[] FileNames()
		{
			return Entries.Keys().ToArray();
		}
	}
}
