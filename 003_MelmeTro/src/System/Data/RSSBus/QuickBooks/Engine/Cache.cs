using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using MelmeTro;

namespace QbXml.Transactions
{
	/// <summary>
	/// The provider's cache database. The QuickBooks provider keeps no cache in this build: the store is
	/// named and configured when the connection opens and released when it closes, and any use of its
	/// contents fails with a clear message.
	/// </summary>
	internal class CacheDatabase
	{
		private readonly string provider;
		private readonly string connectionString;
		private CacheOptions options = new CacheOptions();
		internal CacheConnection Connection;
		internal bool aip = true;

		public CacheDatabase(string provider, string connectionString) : this(provider, connectionString, CacheDbType.Generic) { }

		public CacheDatabase(string provider, string connectionString, CacheDbType kind)
		{
			this.provider = provider;
			this.connectionString = connectionString;
		}

		public void Set(CacheOptions options) { this.options = options; }
		public void Set(CacheConnection connection) { Connection = connection; }
		public CacheOptions GetOptions() { return options; }

		/// <summary>Opens, flushes and closes; with nothing held these have nothing to do.</summary>
		public void Open() { }
		public void Flush() { }
		public void Close() { }
		public void Finish(bool commit) { }
		public bool EC() { return false; }
		public void Eb() { }
		public void Ev() { }

		public IDataReader ExecuteReader(string sql, CommandBehavior behavior, AttributeList<ColumnInfo> parameters) { throw NotAvailable(); }
		public IDataReader N(string sql, CommandBehavior behavior, AttributeList<ColumnInfo> parameters) { throw NotAvailable(); }
		public object CreateWriter(SqlCommand command, IDataReader reader, AttributeList<ColumnInfo> parameters) { throw NotAvailable(); }
		public int ExecuteNonQuery(string sql, AttributeList<ColumnInfo> parameters) { throw NotAvailable(); }
		public void SaveColumns(string table, bool isProcedure, AttributeList<RSBItem> columns) { throw NotAvailable(); }
		public string ToCacheSql(SqlCommand command) { throw NotAvailable(); }
		public bool TableExists(string table) { return false; }
		public void TruncateTable(string table) { throw NotAvailable(); }
		public void PrepareTable(string table, CacheSchema schema, bool alterSchema, bool autoCommit) { throw NotAvailable(); }
		public void InsertRow(CacheRow row) { throw NotAvailable(); }
		public void C(CacheRow row) { throw NotAvailable(); }
		public void DeleteRow(CacheRow row) { throw NotAvailable(); }
		public void SaveInputs(string table, AttributeList<RSBItem> inputs) { throw NotAvailable(); }
		public int RowsAffected() { return 0; }
		public void RenameTable(string table, string newName) { throw NotAvailable(); }

		private Exception NotAvailable()
		{
			return new NotSupportedException("The cache database (" + provider + ", " + connectionString + ") is not available: this build of the provider keeps no cache.");
		}
	}

	/// <summary>Cache options: set with the Set methods; read with DropExisting, Truncate, AlterSchema, AutoCommit.</summary>
	internal class CacheOptions
	{
		private bool upper, lower, primaryKeys, autoCommit, alterSchema, truncate, dropExisting, replaceDates;

		public void SetStoresUppercase(bool v) { upper = v; }
		public void SetStoresLowercase(bool v) { lower = v; }
		public void SetEnforcePrimaryKeys(bool v) { primaryKeys = v; }
		public void SetAutoCommit(bool v) { autoCommit = v; }
		public void SetAlterSchema(bool v) { alterSchema = v; }
		public void SetTruncate(bool v) { truncate = v; }
		public void SetDropExisting(bool v) { dropExisting = v; }
		public void SetReplaceDates(bool v) { replaceDates = v; }

		public bool DropExisting() { return dropExisting; }
		public bool Truncate() { return truncate; }
		public bool AlterSchema() { return alterSchema; }
		public bool AutoCommit() { return autoCommit; }
	}

	/// <summary>Runs the cache log scripts (cache_begin.rsb ...) with an item describing the change.</summary>
	public class CacheWriter
	{
		private readonly EngineConnection engine;
		private RSBItem item;

		public CacheWriter(string writer, string assemblyDirectory) { }
		public CacheWriter(EngineConnection engine) { this.engine = engine; }

		public RSBItem NewItem() { return ItemFactory.NewItem(); }
		public void SetItem(RSBItem item) { this.item = item; }
		public void RunScript(string script) { throw new NotSupportedException("Cache log scripts are not run by this build of the provider: " + script); }
		public object GetItem() { return item; }
	}

	/// <summary>Names and helpers of the schema items the engine passes around.</summary>
	internal static class CacheKeyUtil
	{
		public static string ScriptExtension = "rsd";
		public static string SysConnection = "sys_connection";
		public static string SysProcedures = "sys_procedures";
		public static string SysTables = "sys_tables";
		public static string SysTableColumns = "sys_tablecolumns";
		public static string SysDisconnect = "sys_disconnect";
		public static string SysGeneric = "sys_generic";
		public static string SysPrefix = "sys_";
		public static string TableNameAttr = "TableName";
		public static string DescriptionAttr = "Description";
		public static string DefaultStringColumnSize = "2000";
		public static string ColumnNameAttr = "ColumnName";
		public static string DataTypeAttr = "DataType";
		public static string NumericScaleAttr = "NumericScale";
		public static string ScaleAttr = "Scale";
		public static string ColumnSizeAttr = "ColumnSize";
		public static string IsNullableAttr = "IsNullable";
		public static string AllowDBNullAttr = "AllowDBNull";
		public static string IsKeyAttr = "IsKey";
		public static string IsReadOnlyAttr = "IsReadOnly";
		public static string ColumnDescriptionAttr = "Description";
		public static string PropertiesAttr = "Properties";
		public static string ParamFullNameAttr = "FullName";
		public static string ParamTableNameAttr = "TableName";
		public static string ParamColumnNameAttr = "ColumnName";
		public static string ParamTypeNameAttr = "TypeName";
		public static string ParamDescriptionAttr = "Description";
		public static string ParamColumnKindAttr = "ColumnKind";
		public static string InputKind = "Input";
		public static string ParamOrdinalAttr = "Ordinal";
		public static string ParamKeyAttr = "Key";

		/// <summary>Whether a script of that name is shipped with the provider.</summary>
		public static bool IsShippedScript(string scriptName) { return PairHolder.GetFile(scriptName.ToUpperInvariant()) != null && scriptName.EndsWith("." + ScriptExtension, StringComparison.OrdinalIgnoreCase); }

		/// <summary>A table name as the engine keys it.</summary>
		public static string TableKey(string table) { return table; }

		/// <summary>Whether the statement reads every column.</summary>
		public static bool ReadsAllColumns(CacheSchema schema) { return schema.AllColumns; }

		public static bool IsCacheTable(string table) { return table != null && table.StartsWith("cache_", StringComparison.OrdinalIgnoreCase); }
		public static bool IsTempTable(string table) { return table != null && table.StartsWith("#"); }
		public static string CacheTableName(string table) { return "cache_" + table; }

		/// <summary>Tables are defined by the provider's table file, so every table is of the script kind.</summary>
		public static TableKind GetTableKind(string location, string table) { return TableKind.Script; }

		public static bool HasGenericScript(string location) { return false; }

		/// <summary>The pseudo columns a pattern such as "Table.Col=Value,*=*" allows.</summary>
		public static AttributeList<QbXml.Transactions.PseudoColumn> ParsePseudoColumns(string pattern, string table)
		{
			AttributeList<QbXml.Transactions.PseudoColumn> list = new AttributeList<QbXml.Transactions.PseudoColumn>();
			foreach (string part in (pattern ?? "").Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries))
			{
				string p = part.Trim();
				int eq = p.IndexOf('=');
				string name = eq < 0 ? p : p.Substring(0, eq);
				int dot = name.IndexOf('.');
				string forTable = dot < 0 ? "*" : name.Substring(0, dot);
				if (dot >= 0) name = name.Substring(dot + 1);
				if (forTable == "*" || string.Equals(forTable, table, StringComparison.OrdinalIgnoreCase)) list.Add(new QbXml.Transactions.PseudoColumn(name));
			}
			return list;
		}

		public static bool IsAllowed(AttributeList<QbXml.Transactions.PseudoColumn> properties, RSBItem item)
		{
			string name = item.GetAttr("info:name");
			foreach (QbXml.Transactions.PseudoColumn p in properties)
			{
				if (p.Name == "*" || string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase)) return true;
			}
			return false;
		}

		public static AttributeList<RSBItem> CopyItems(AttributeList<RSBItem> items)
		{
			AttributeList<RSBItem> copy = new AttributeList<RSBItem>();
			foreach (RSBItem item in items)
			{
				RSBItem c = ItemFactory.NewItem();
				c.CopyFrom(item);
				copy.Add(c);
			}
			return copy;
		}

		/// <summary>A column item.</summary>
		public static RSBItem ColumnItem(string table, string name, string columnSize, int ordinal, string dataType, bool isKey, bool isReadOnly, string isNullable, string description, string properties, string scale)
		{
			RSBItem item = ItemFactory.NewItem();
			item.SetAttr(TableNameAttr, table);
			item.SetAttr(ColumnNameAttr, name);
			item.SetAttr(ColumnSizeAttr, columnSize ?? "");
			item.SetAttr("Ordinal", "" + ordinal);
			item.SetAttr(DataTypeAttr, dataType);
			item.SetAttr(IsKeyAttr, isKey ? "true" : "false");
			item.SetAttr(IsReadOnlyAttr, isReadOnly ? "true" : "false");
			item.SetAttr(IsNullableAttr, string.IsNullOrEmpty(isNullable) ? "true" : isNullable);
			item.SetAttr(ColumnDescriptionAttr, description ?? name);
			item.SetAttr(PropertiesAttr, properties ?? "");
			item.SetAttr(NumericScaleAttr, scale ?? "");
			return item;
		}

		public static RSBItem ColumnItem(string table, string name, int ordinal, string dataType, bool isKey, bool isReadOnly)
		{
			return ColumnItem(table, name, "", ordinal, dataType, isKey, isReadOnly, "true", name, "", null);
		}

		/// <summary>A table item.</summary>
		public static RSBItem TableItem(string table, SchemaKind kind, string description)
		{
			RSBItem item = ItemFactory.NewItem();
			item.SetAttr(TableNameAttr, table);
			item.SetAttr(DescriptionAttr, description ?? "");
			item.SetAttr("TableType", kind == SchemaKind.Table ? "TABLE" : "VIEW");
			return item;
		}

		public static RSBItem TableItem(string table) { return TableItem(table, SchemaKind.Table, ""); }

		public static string GetTableName(RSBItem table) { return table.GetAttr(TableNameAttr); }

		public static string QualifiedColumnName(RSBItem column) { return column.GetAttr(ParamTableNameAttr) + "." + column.GetAttr(ParamColumnNameAttr); }
	}

	/// <summary>A pseudo column a pattern allows.</summary>
	internal class PseudoColumn
	{
		public string Name;
		public PseudoColumn(string name) { Name = name; }
	}

	/// <summary>Table kinds: defined by a script (Script) or by the generic script's column list (Generic).</summary>
	internal enum TableKind { Script, Generic }

	/// <summary>Cache database kinds.</summary>
	internal enum CacheDbType { Generic, MySql, SqlServer, Oracle, PostgreSql }

	/// <summary>The default cache provider.</summary>
	internal static class CacheProviders
	{
		public static string SQLite = "System.Data.SQLite";
	}

	/// <summary>Provider names of the cache kinds.</summary>
	internal class CacheProviderName
	{
		public static CacheProviderName SQLite = new CacheProviderName("System.Data.SQLite");
		private readonly string name;
		private CacheProviderName(string name) { this.name = name; }
		public string GetName() { return name; }
	}

	/// <summary>A connection to a cache database; see CacheDatabase.</summary>
	public class DbConnection2
	{
		public string QuoteIdentifier(string name) { return "[" + name + "]"; }
		public string ParameterMarker() { return "@"; }
		public string ColumnType(string type, int size) { return "VARCHAR(" + size + ")"; }
		public void Close() { }
		public void Execute(string sql, bool update) { throw new NotSupportedException("The cache database is not available."); }
		public void ED() { }
		public bool Read() { return false; }
		public int FieldCount() { return 0; }
		public object GetValue(int index) { return null; }
		public string GetName(int index) { return null; }
	}

	/// <summary>Statements on a cache connection; no cache connection is ever opened by this build.</summary>
	internal static class DbOperations
	{
		public static DbConnection2 Open(string provider, string connectionString) { throw new NotSupportedException("The cache database " + provider + " is not available."); }
		public static bool TableExists(DbConnection2 connection, string table) { return false; }
		public static void ExecuteSql(DbConnection2 connection, string sql) { connection.Execute(sql, true); }
		public static void t(DbConnection2 connection, string table) { }
		public static void ExecuteWithValues(DbConnection2 connection, string sql, LineItemGroupList values) { connection.Execute(sql, true); }
		public static string SelectSql(DbConnection2 connection, string table, string where) { return "SELECT * FROM " + connection.QuoteIdentifier(table) + (string.IsNullOrEmpty(where) ? "" : " WHERE " + where); }
	}

	/// <summary>Query results kept per connection string for QueryCache; a statement is always read from the source here.</summary>
	internal class QueryCacheManager
	{
		private static readonly KeyedStore<string, QueryCacheManager> managers = new KeyedStore<string, QueryCacheManager>();

		public static QueryCacheManager Find(string key) { lock (managers) return managers.Get(key); }
		public static QueryCacheManager Create(string key) { lock (managers) { QueryCacheManager m = new QueryCacheManager(); managers.Put(key, m); return m; } }
		public DataResult GetResult(QueryExecutor executor) { return null; }
	}

	/// <summary>The open connections by key (Instance), and the limit on them (SetMaxConnections).</summary>
	internal class ConnectionRegistry
	{
		private static readonly ConnectionRegistry registry = new ConnectionRegistry();
		private static int maxConnections;
		private readonly KeyedStore<string, CacheConnection> open = new KeyedStore<string, CacheConnection>();

		public static ConnectionRegistry Instance() { return registry; }
		public static void SetMaxConnections(int max) { maxConnections = max; }

		public void Add(string key, CacheConnection connection)
		{
			lock (open) open.Put(key, connection);
		}

		public void Remove(string key)
		{
			lock (open) open.Remove(key);
		}
	}

	/// <summary>New connection keys.</summary>
	internal static class ConnectionKeys
	{
		public static string NewKey() { return Guid.NewGuid().ToString("N"); }
	}

	/// <summary>Query processors by name; this build has none (QueryProcessor is never set).</summary>
	internal class QueryProcessors
	{
		public static QueryProcessors Create() { return new QueryProcessors(); }
		public CacheDatabase CreateDatabase(KeyedStore<string, string> settings) { throw new NotSupportedException("No query processor is available."); }
	}

	/// <summary>Checks made before a command reaches the source; QuickBooks needs none.</summary>
	internal class AuthorizationGuard
	{
		private readonly CacheConnection connection;
		public AuthorizationGuard(CacheConnection connection) { this.connection = connection; }
		public bool IsActive() { return false; }
		public void m() { }
	}

	/// <summary>The SQL functions a select list may use (SCOPE_IDENTITY).</summary>
	public class IdentityTracker
	{
		private readonly KeyedStore<string, SqlFunctionDefinition> functions = new KeyedStore<string, SqlFunctionDefinition>();
		private readonly bool allowCustom;

		public IdentityTracker(bool allowCustom) { this.allowCustom = allowCustom; }
		public void Register(string name, SqlFunctionDefinition definition) { functions.Put(name.ToUpperInvariant(), definition); }
		public SqlFunctionDefinition Find(SelectFunction function) { return functions.Get((function.Name ?? "").ToUpperInvariant()); }
	}

	/// <summary>A SQL function: its Kind, argument bounds (MinArgs..MaxArgs) and its value (Evaluate).</summary>
	public abstract class SqlFunctionDefinition
	{
		public string Kind = "FUNCTION";
		public int MaxArgs;
		public int MinArgs;
		public abstract string Evaluate(RSBItem item, SelectFunction function, string[] first, string[] rest);
	}

	/// <summary>SCOPE_IDENTITY(): the id of the last record the connection wrote.</summary>
	public class ScopeIdentityFunction : SqlFunctionDefinition
	{
		private readonly CacheConnection connection;
		public ScopeIdentityFunction(CacheConnection connection) { this.connection = connection; MaxArgs = 0; MinArgs = 0; }
		public override string Evaluate(RSBItem item, SelectFunction function, string[] first, string[] rest)
		{
			ProviderSession session = connection as ProviderSession;
			return session == null || session.LastResult == null ? null : (string)session.LastResult["id"];
		}
	}

	/// <summary>How empty and null values are sent: as empty (AsEmpty), as null (AsNull).</summary>
	internal class ValueMode
	{
		public static readonly ValueMode AsEmpty = new ValueMode("asempty");
		public static readonly ValueMode AsNull = new ValueMode("asnull");
		private readonly string name;
		private ValueMode(string name) { this.name = name; }
		public static ValueMode FromName(string text) { return Parse(text); }
		private static ValueMode Parse(string text)
		{
			if (string.Equals(text, AsNull.name, StringComparison.OrdinalIgnoreCase)) return AsNull;
			if (string.Equals(text, AsEmpty.name, StringComparison.OrdinalIgnoreCase)) return AsEmpty;
			throw new Exception("Unrecognized value mode [" + text + "]; use AsEmpty or AsNull.");
		}
	}

	/// <summary>The column list of a statement for the cache: Columns holds its columns.</summary>
	internal class CacheSchema
	{
		public AttributeList<CacheColumn> Columns = new AttributeList<CacheColumn>();
		public bool AllColumns;

		public CacheSchema(SqlCommand command, CacheConnection session)
		{
			SelectStatement select = command.GetSelect();
			AllColumns = select != null && select.AllColumns;
			if (select != null)
			{
				foreach (SelectColumn column in select.SelectColumns) Columns.Add(new CacheColumn(column.Alias, "string"));
			}
		}
	}

	/// <summary>A column for the cache: GetName, GetDataType.</summary>
	internal class CacheColumn
	{
		private readonly string name, type;
		public CacheColumn(string name, string type) { this.name = name; this.type = type; }
		public string GetName() { return name; }
		public string GetDataType() { return type; }
	}

	/// <summary>The index files of AutoIndex (IndexLocation); not kept by this build.</summary>
	internal class AutoIndexer
	{
		public AutoIndexer(string indexLocation, string location) { throw new NotSupportedException("AutoIndex is not available in this build of the provider."); }
		public void Begin(string table, CacheSchema schema) { }
		public void Finish(bool success) { }
		public void AddRow(CacheRow row, object writer) { }
	}

	/// <summary>The header of a script file: its Methods and Properties.</summary>
	public class ScriptHeader
	{
		public string Methods;
		public string Properties;
	}

	/// <summary>A table's definition as given by the statement (CREATE or a table-valued definition).</summary>
	public class TableSchema
	{
	}

	/// <summary>Columns and tables of the schema, kept for SchemaCacheDuration seconds.</summary>
	internal class SchemaCache
	{
		private readonly DateTime created = DateTime.Now;
		public KeyedStore<string, AttributeList<RSBItem>> MetadataColumns = new KeyedStore<string, AttributeList<RSBItem>>();
		public KeyedStore<string, AttributeList<RSBItem>> Columns = new KeyedStore<string, AttributeList<RSBItem>>();
		public KeyedStore<string, RSBItem> Tables = new KeyedStore<string, RSBItem>();
		public KeyedStore<string, RSBItem> TableMetadata = new KeyedStore<string, RSBItem>();
		public KeyedStore<string, RSBItem> Views = new KeyedStore<string, RSBItem>();
		public KeyedStore<string, RSBItem> ViewMetadata = new KeyedStore<string, RSBItem>();

		/// <summary>Whether the entries are older than the duration in seconds.</summary>
		public bool IsOlderThan(int duration) { return (DateTime.Now - created).TotalSeconds > duration; }
	}

	/// <summary>New items and item lists.</summary>
	internal static class ItemFactory
	{
		public static RSBItem NewItem() { return new QbItemWrapper(new DataRecord()); }

		public static AttributeList<RSBItem> FromRows(LineItemGroupList rows)
		{
			AttributeList<RSBItem> list = new AttributeList<RSBItem>();
			for (int index = 0; index < rows.GetCount(); index++) list.Add((RSBItem)rows.GetItem(index));
			return list;
		}
	}
}
