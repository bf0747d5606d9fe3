using System;
using System.Collections.Generic;
using System.Data;
using MelmeTro;

namespace QbXml.Transactions
{
	/// <summary>The current row of a result: its schema table and the value at an ordinal.</summary>
	public abstract class CacheRow
	{
		public abstract DataTable GetSchemaTable();
		public abstract object GetValue(int ordinal);
	}

	/// <summary>
	/// A result of one statement: Read reads the next row, Close releases it. NextPage holds the next page when the source
	/// pages.
	/// </summary>
	public abstract class DataResult : CacheRow
	{
		internal PendingQuery NextPage;
		public abstract bool Read();
		public virtual void Close() { }
		public virtual int RecordsAffected { get { return -1; } }
	}

	/// <summary>A result without rows, carrying the affected count.</summary>
	public class EmptyResult : DataResult
	{
		private readonly int affected;

		public EmptyResult() : this(-1) { }
		public EmptyResult(int affected) { this.affected = affected; }

		public override DataTable GetSchemaTable() { return SchemaBuilder.Create(); }
		public override object GetValue(int ordinal) { throw new IndexOutOfRangeException(); }
		public override bool Read() { return false; }
		public override int RecordsAffected { get { return affected; } }
	}

	/// <summary>Rows held in a DataTable, read one after the other.</summary>
	public class TableResult : DataResult
	{
		private readonly DataTable table;
		private readonly DataTable schema;
		private int index = -1;

		public TableResult(DataTable table)
		{
			this.table = table;
			schema = SchemaBuilder.Create();
			foreach (DataColumn column in table.Columns)
			{
				SchemaBuilder.Add(schema, column.ColumnName, column.DataType, table.TableName, column.ExtendedProperties["iskey"] is bool && (bool)column.ExtendedProperties["iskey"], column.ReadOnly);
			}
		}

		public override DataTable GetSchemaTable() { return schema; }

		public override object GetValue(int ordinal)
		{
			object value = table.Rows[index][ordinal];
			return value == DBNull.Value ? null : value;
		}

		public override bool Read() { return ++index < table.Rows.Count; }
	}

	/// <summary>Rows of a cache database reader.</summary>
	public class ReaderResult : DataResult
	{
		private readonly CacheDatabase database;
		private readonly IDataReader reader;
		private bool closeDatabase = true;

		internal ReaderResult(CacheDatabase database, IDataReader reader) { this.database = database; this.reader = reader; }
		internal ReaderResult(CacheDatabase database, IDataReader reader, object writer) : this(database, reader) { }

		public void SetCloseDatabase(bool close) { closeDatabase = close; }
		public override DataTable GetSchemaTable() { return reader.GetSchemaTable(); }
		public override object GetValue(int ordinal) { object v = reader.GetValue(ordinal); return v == DBNull.Value ? null : v; }
		public override bool Read() { return reader.Read(); }
		public override void Close()
		{
			reader.Close();
			if (closeDatabase && database != null) database.Flush();
		}
	}

	/// <summary>Passes rows of another result through, calling back for each row and at the end.</summary>
	public class CallbackResult : DataResult
	{
		private readonly DataResult inner;
		private readonly Action<CacheRow> onRow;
		private readonly Action<bool> onComplete;
		private bool completed;

		public CallbackResult(DataResult inner, Action<CacheRow> onRow, Action<bool> onComplete)
		{
			this.inner = inner;
			this.onRow = onRow;
			this.onComplete = onComplete;
			NextPage = inner.NextPage;
		}

		public override DataTable GetSchemaTable() { return inner.GetSchemaTable(); }
		public override object GetValue(int ordinal) { return inner.GetValue(ordinal); }

		public override bool Read()
		{
			bool more;
			try { more = inner.Read(); }
			catch { Complete(false); throw; }
			if (more) onRow(inner);
			else Complete(true);
			return more;
		}

		public override void Close() { Complete(false); inner.Close(); }

		private void Complete(bool success)
		{
			if (completed) return;
			completed = true;
			onComplete(success);
		}
	}

	/// <summary>Builds the schema table a reader reports.</summary>
	internal static class SchemaBuilder
	{
		public static DataTable Create()
		{
			DataTable schema = new DataTable("SchemaTable");
			schema.Columns.Add("ColumnName", typeof(string));
			schema.Columns.Add("ColumnOrdinal", typeof(int));
			schema.Columns.Add("ColumnSize", typeof(int));
			schema.Columns.Add("NumericPrecision", typeof(short));
			schema.Columns.Add("NumericScale", typeof(short));
			schema.Columns.Add("DataType", typeof(Type));
			schema.Columns.Add("AllowDBNull", typeof(bool));
			schema.Columns.Add("IsKey", typeof(bool));
			schema.Columns.Add("IsUnique", typeof(bool));
			schema.Columns.Add("IsReadOnly", typeof(bool));
			schema.Columns.Add("IsLong", typeof(bool));
			schema.Columns.Add("IsAutoIncrement", typeof(bool));
			schema.Columns.Add("BaseTableName", typeof(string));
			schema.Columns.Add("BaseColumnName", typeof(string));
			return schema;
		}

		public static void Add(DataTable schema, string name, Type type, string table, bool isKey, bool isReadOnly)
		{
			DataRow row = schema.NewRow();
			row["ColumnName"] = name;
			row["ColumnOrdinal"] = schema.Rows.Count;
			row["ColumnSize"] = type == typeof(string) ? 2000 : 0;
			row["DataType"] = type;
			row["AllowDBNull"] = !isKey;
			row["IsKey"] = isKey;
			row["IsUnique"] = isKey;
			row["IsReadOnly"] = isReadOnly;
			row["IsLong"] = false;
			row["IsAutoIncrement"] = false;
			row["BaseTableName"] = table;
			row["BaseColumnName"] = name;
			schema.Rows.Add(row);
		}
	}

	/// <summary>
	/// Reads a statement from its source: SetCommand sets the statement, Execute runs it against QuickBooks through the bridge
	/// operations.
	/// </summary>
	public class ResultCache
	{
		protected SqlCommand command;
		protected CacheConnection session;

		public void SetCommand(SqlCommand command) { this.command = command; }

		internal DataResult Execute(int mode, AttributeList<ColumnInfo> parameters, int[] affected)
		{
			if (session == null) throw new Exception("The command has no open connection.");
			CommandCore core = this as CommandCore;
			return new TableRouter(session, command, parameters, core == null ? 1 : core.GetCommandType()).Run(mode, affected);
		}
	}

	/// <summary>
	/// A command's core: its timeout (GetTimeout/SetTimeout), command type (GetCommandType/SetCommandType: 1 text, 4 procedure, 512 table) and the
	/// connection engine it runs on (SetConnection).
	/// </summary>
	public class CommandCore : ResultCache
	{
		/// <summary>The output attribute naming the next page of a paged read.</summary>
		public static string NextPageAttribute = "rows@next";

		private int timeout = 30;
		private int commandType = 1;

		public int GetTimeout() { return timeout; }
		public void SetTimeout(int value) { timeout = value; }
		public int GetCommandType() { return commandType; }
		public void SetCommandType(int value) { commandType = value; }
		public void SetConnection(CacheConnection connection) { session = connection; }
	}

	/// <summary>The statement being run, handed to the engine as the "_query" context.</summary>
	public class ResultCache2 : RSBBasicItem
	{
		private readonly SqlCommand command;
		internal readonly AttributeList<ColumnInfo> Parameters;
		internal readonly CacheConnection Session;
		public KeyedStore<string, AttributeList<RSBItem>> MetadataByTable = new KeyedStore<string, AttributeList<RSBItem>>();
		public KeyedStore<string, AttributeList<RSBItem>> ColumnsByTable = new KeyedStore<string, AttributeList<RSBItem>>();

		internal ResultCache2(SqlCommand command, AttributeList<ColumnInfo> parameters, CacheConnection session)
		{
			this.command = command;
			Parameters = parameters;
			Session = session;
		}

		internal SqlCommand GetCommand() { return command; }
	}

	/// <summary>The request of the statement being run (its parameters), handed to the engine as a context.</summary>
	public class RequestContext : RSBBasicItem
	{
		internal readonly SqlCommand Command;
		internal readonly AttributeList<ColumnInfo> Parameters;

		internal RequestContext(SqlCommand command, AttributeList<ColumnInfo> parameters) { Command = command; Parameters = parameters; }
	}

	/// <summary>The transaction the statement runs in, handed to the engine as a context; QuickBooks has none.</summary>
	public class TransactionContext : RSBBasicItem
	{
		internal readonly SqlCommand Command;

		internal TransactionContext(SqlCommand command, AttributeList<ColumnInfo> parameters) { Command = command; }
	}

	/// <summary>The next page of a paged read: its Token, Parameters, statement (ResultCache) and Script.</summary>
	internal class PendingQuery
	{
		public string Token;
		public ParameterMap Parameters;
		public ResultCache2 ResultCache;
		public string Script;
	}

	/// <summary>What a query attribute is computed from: the statement (Command), its Parameters and the table item.</summary>
	public class QueryContext
	{
		internal SqlCommand Command;
		internal AttributeList<ColumnInfo> Parameters;
		private readonly RSBItem table;

		internal QueryContext(SqlCommand command, AttributeList<ColumnInfo> parameters, RSBItem table)
		{
			Command = command;
			Parameters = parameters;
			this.table = table;
		}

		/// <summary>The item describing the table ("tablename").</summary>
		internal RSBItem GetTable(bool required) { return table; }
	}

	/// <summary>How a script is run: offline info (Info), schema (Schema), data (Data), test (Test), given path (ScriptPath), disconnect (Disconnect).</summary>
	public enum RequestType { Info, Schema, Data, Test, ScriptPath, Disconnect }

	/// <summary>Kinds of schema entries: tables (Table), read-only tables and procedures (View), table metadata (Metadata).</summary>
	public enum SchemaKind { Table, View, Metadata }
}
