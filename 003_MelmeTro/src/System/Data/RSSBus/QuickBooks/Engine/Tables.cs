using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.Xml;
using MelmeTro;

namespace QbXml.Transactions
{
	/// <summary>A column of a provider table, from QuickBooksTables.xml.</summary>
	public class ColumnDef
	{
		public string Name;
		public string Attr;
		public string DataType = "string";
		public bool IsKey;
		public bool IsReadOnly;
		public bool IsList;
		/// <summary>A line table's column holding the id of the line's parent.</summary>
		public bool IsParentId;
		public string Description;

		public Type ClrType
		{
			get
			{
				switch (DataType)
				{
					case "int": return typeof(int);
					case "decimal": return typeof(decimal);
					case "double": return typeof(double);
					case "bool": return typeof(bool);
					case "date":
					case "datetime": return typeof(DateTime);
				}
				return typeof(string);
			}
		}
	}

	/// <summary>A provider table: the entity and object type the bridge operations take, and its columns.</summary>
	public class TableDef
	{
		public string Name;
		public string Entity;
		public string ObjectType;
		public string LineKey;
		public string AggregateColumns;
		public string ChildTables;
		public string ChildLineKeys;
		public string Description;
		public List<ColumnDef> Columns = new List<ColumnDef>();
		/// <summary>Inputs the table's operations always get.</summary>
		public List<KeyValuePair<string, string>> Inputs = new List<KeyValuePair<string, string>>();

		public bool IsLineItem { get { return ObjectType == "LineItem" || ObjectType == "OtherCollection"; } }

		public ColumnDef Column(string name)
		{
			foreach (ColumnDef c in Columns)
			{
				if (string.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase)) return c;
			}
			return null;
		}
	}

	/// <summary>
	/// The provider's tables, read once from the QuickBooksTables.xml file shipped in the assembly
	/// (PairHolder holds it).
	/// </summary>
	public static class TableCatalog
	{
		public const string FileName = "QuickBooksTables.xml";
		private static List<TableDef> tables;

		public static List<TableDef> Tables
		{
			get
			{
				if (tables == null) tables = Load(PairHolder.GetFile(FileName.ToUpperInvariant()));
				return tables;
			}
		}

		public static TableDef Find(string name)
		{
			foreach (TableDef t in Tables)
			{
				if (string.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase)) return t;
			}
			return null;
		}

		public static TableDef Get(string name)
		{
			TableDef table = Find(name);
			if (table == null) throw new Exception("Table [" + name + "] does not exist.");
			return table;
		}

		private static List<TableDef> Load(string xml)
		{
			if (string.IsNullOrEmpty(xml)) throw new Exception("The table definitions (" + FileName + ") are missing from the provider assembly.");
			XmlDocument doc = new XmlDocument();
			doc.LoadXml(xml);
			List<TableDef> list = new List<TableDef>();
			foreach (System.Xml.XmlElement t in doc.DocumentElement.SelectNodes("table"))
			{
				TableDef table = new TableDef();
				table.Name = t.GetAttribute("name");
				table.Entity = t.GetAttribute("entity");
				table.ObjectType = t.GetAttribute("objecttype");
				table.LineKey = t.GetAttribute("linekey");
				table.AggregateColumns = t.GetAttribute("aggregatecolumns");
				table.ChildTables = t.GetAttribute("childtables");
				table.ChildLineKeys = t.GetAttribute("childlinekeys");
				table.Description = t.GetAttribute("description");
				foreach (System.Xml.XmlElement i in t.SelectNodes("input"))
				{
					table.Inputs.Add(new KeyValuePair<string, string>(i.GetAttribute("name"), i.GetAttribute("value")));
				}
				foreach (System.Xml.XmlElement c in t.SelectNodes("column"))
				{
					ColumnDef column = new ColumnDef();
					column.Name = c.GetAttribute("name");
					column.Attr = c.HasAttribute("attr") ? c.GetAttribute("attr") : column.Name.ToLowerInvariant();
					if (c.HasAttribute("type")) column.DataType = c.GetAttribute("type");
					column.IsKey = c.GetAttribute("key") == "true";
					column.IsReadOnly = c.GetAttribute("readonly") == "true";
					column.IsList = c.GetAttribute("list") == "true";
					column.IsParentId = c.GetAttribute("parent") == "true";
					column.Description = c.HasAttribute("description") ? c.GetAttribute("description") : column.Name;
					table.Columns.Add(column);
				}
				list.Add(table);
			}
			return list;
		}
	}

	/// <summary>
	/// Runs one statement against QuickBooks: each table is served by the bridge operations
	/// (quickbooksadoSearch/Add/Update/Delete, ExecuteStoredProcedure, ExecuteReport) with the entity and
	/// object type of its definition; their items come back as rows.
	/// </summary>
	internal class TableRouter
	{
		private readonly CacheConnection session;
		private readonly SqlCommand command;
		private readonly AttributeList<ColumnInfo> parameters;
		private readonly int commandType;

		public TableRouter(CacheConnection session, SqlCommand command, AttributeList<ColumnInfo> parameters, int commandType)
		{
			this.session = session;
			this.command = command;
			this.parameters = parameters;
			this.commandType = commandType;
		}

		public DataResult Run(int mode, int[] affected)
		{
			SqlStatement statement = command.Statement;
			if (statement == null)
			{
				string name = command.GetText().Trim();
				if (commandType == 512) statement = SqlCommand.Parse("SELECT * FROM [" + name + "]").Statement;
				else statement = new ExecStatement { Table = name };
			}
			if (statement is SelectStatement) return Select((SelectStatement)statement, mode);
			if (statement is ExecStatement) return Exec((ExecStatement)statement, mode);

			TableDef table = TableCatalog.Get(statement.Table);
			List<RSBItem> results;
			if (statement is InsertStatement)
			{
				InsertStatement insert = (InsertStatement)statement;
				RSBItem input = TableInput(table);
				SetValues(table, input, insert.Columns, insert.Values, true);
				results = HostBridge.Call(session, "quickbooksadoAdd", input, Describe(statement, table));
				affected[0] = 1;
			}
			else if (statement is UpdateStatement)
			{
				UpdateStatement update = (UpdateStatement)statement;
				results = new List<RSBItem>();
				foreach (string id in MatchingIds(table, update.Criteria))
				{
					RSBItem input = TableInput(table);
					SetValues(table, input, update.Columns, update.Values, false);
					input.SetAttr("id", id);
					results.AddRange(HostBridge.Call(session, "quickbooksadoUpdate", input, Describe(statement, table)));
				}
				affected[0] = results.Count;
			}
			else
			{
				results = new List<RSBItem>();
				foreach (string id in MatchingIds(table, statement.Criteria))
				{
					RSBItem input = TableInput(table);
					input.SetAttr("id", id);
					results.AddRange(HostBridge.Call(session, "quickbooksadoDelete", input, Describe(statement, table)));
				}
				affected[0] = results.Count;
			}
			if (results.Count > 0) SetLastResult(results[results.Count - 1]);
			return new EmptyResult(affected[0]);
		}

		private DataResult Select(SelectStatement select, int mode)
		{
			TableDef table = TableCatalog.Get(select.Table);
			List<ColumnDef> columns = new List<ColumnDef>();
			if (select.AllColumns || select.SelectColumns.Count() == 0) columns.AddRange(table.Columns);
			foreach (SelectColumn r in select.SelectColumns)
			{
				ColumnDef c = table.Column(r.Name);
				if (c == null) throw new Exception("Column [" + r.Name + "] does not exist in table [" + table.Name + "].");
				columns.Add(c);
			}
			DataTable result = NewTable(table, columns, select);
			if ((mode & 2) != 0) return new TableResult(result);

			List<Dictionary<string, string>> rows = ReadRows(table, select.Criteria, columns.Exists(c => IsAggregate(table, c.Name)));
			if (select.OrderBy.Count > 0) rows.Sort((x, y) => CompareRows(x, y, select.OrderBy));
			foreach (Dictionary<string, string> row in rows)
			{
				DataRow dr = result.NewRow();
				for (int i = 0; i < columns.Count; i++)
				{
					string value;
					row.TryGetValue(columns[i].Name, out value);
					dr[i] = ToValue(value, columns[i].ClrType);
				}
				result.Rows.Add(dr);
			}
			return new TableResult(result);
		}

		private DataResult Exec(ExecStatement exec, int mode)
		{
			string name = exec.Table;
			string operation = name.StartsWith("qb", StringComparison.OrdinalIgnoreCase) ? name : "qb" + name;
			string bridge = name.IndexOf("Report", StringComparison.OrdinalIgnoreCase) >= 0 ? "quickbooksadoExecuteReport" : "quickbooksadoExecuteStoredProcedure";
			RSBItem input = HostBridge.NewItem(session);
			input.SetAttr("operationname", operation);
			for (int i = 0; i < exec.Names.Count; i++)
			{
				string value = exec.Values[i].Resolve(parameters);
				if (value != null) input.SetAttr(exec.Names[i], value);
			}
			if (parameters != null)
			{
				foreach (ColumnInfo p in parameters)
				{
					if (p.Name != null && input.GetAttr(p.Name.TrimStart('@')) == null && p.Value != null)
						input.SetAttr(p.Name.TrimStart('@'), Convert.ToString(p.Value, CultureInfo.InvariantCulture));
				}
			}
			List<RSBItem> items = (mode & 2) != 0 ? new List<RSBItem>() : HostBridge.Call(session, bridge, input, Describe(exec, null));
			DataTable table = new DataTable(name);
			foreach (RSBItem item in items)
			{
				foreach (string attr in item.ListAttrs())
				{
					string column = StripPrefix(attr);
					if (!table.Columns.Contains(column)) table.Columns.Add(column, typeof(string));
				}
			}
			foreach (RSBItem item in items)
			{
				DataRow row = table.NewRow();
				foreach (string attr in item.ListAttrs()) row[StripPrefix(attr)] = item.GetAttr(attr);
				table.Rows.Add(row);
			}
			if (items.Count > 0) SetLastResult(items[items.Count - 1]);
			return new TableResult(table);
		}

		/// <summary>
		/// The rows of the table that meet the criteria, keyed by column name; with aggregates, a header's
		/// aggregate columns carry its lines as XML.
		/// </summary>
		private List<Dictionary<string, string>> ReadRows(TableDef table, ICriterion criteria, bool withAggregates)
		{
			RSBItem input = TableInput(table);
			string id = IdCriterion(criteria);
			// A line's id|lineid names its parent for the read; the criteria then pick the line.
			if (id != null && table.IsLineItem && id.IndexOf('|') >= 0) id = id.Substring(0, id.IndexOf('|'));
			if (id != null) input.SetAttr("id", id);
			if (withAggregates) SetAggregateInputs(table, input);
			List<RSBItem> items = HostBridge.Call(session, "quickbooksadoSearch", input, Describe(command.Statement, table));
			List<Dictionary<string, string>> rows = new List<Dictionary<string, string>>();
			foreach (RSBItem item in items)
			{
				foreach (Dictionary<string, string> row in ToRows(table, item))
				{
					if (criteria == null || criteria.Matches(c => Lookup(row, table, c), parameters)) rows.Add(row);
				}
			}
			return rows;
		}

		/// <summary>
		/// An item as rows: one row, or for a line-item table one row per line (the list columns take the
		/// line's value, the others the first value; ID becomes id|lineid).
		/// </summary>
		private static List<Dictionary<string, string>> ToRows(TableDef table, RSBItem item)
		{
			Dictionary<string, string[]> values = new Dictionary<string, string[]>(StringComparer.OrdinalIgnoreCase);
			foreach (string attr in item.ListAttrs())
			{
				string key = StripPrefix(attr);
				int count = item.GetAttrCount(attr);
				string[] v = new string[Math.Max(count, 1)];
				for (int i = 0; i < count; i++) v[i] = item.GetAttr(attr, i);
				if (!values.ContainsKey(key) || attr.Equals(key, StringComparison.OrdinalIgnoreCase)) values[key] = v;
			}
			int lines = 1;
			if (table.IsLineItem)
			{
				lines = 0;
				foreach (ColumnDef c in table.Columns)
				{
					string[] v;
					if (c.IsList && values.TryGetValue(c.Attr, out v)) lines = Math.Max(lines, NonEmptyCount(v));
				}
			}
			List<Dictionary<string, string>> rows = new List<Dictionary<string, string>>();
			for (int line = 0; line < lines; line++)
			{
				Dictionary<string, string> row = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
				foreach (ColumnDef c in table.Columns)
				{
					string[] v;
					if (!values.TryGetValue(c.Attr, out v)) continue;
					row[c.Name] = c.IsList ? (line < v.Length ? v[line] : null) : v[0];
				}
				if (table.IsLineItem)
				{
					string[] parent, lineIds;
					string parentId = values.TryGetValue("id", out parent) ? parent[0] : null;
					string lineId = table.LineKey != null && values.TryGetValue(table.LineKey, out lineIds) && line < lineIds.Length ? lineIds[line] : null;
					if (parentId != null && parentId.IndexOf('|') >= 0) parentId = parentId.Substring(0, parentId.IndexOf('|'));
					row["ID"] = parentId + (string.IsNullOrEmpty(lineId) ? "" : "|" + lineId);
					foreach (ColumnDef c in table.Columns)
					{
						if (c.IsParentId && string.IsNullOrEmpty(Value(row, c.Name))) row[c.Name] = parentId;
					}
				}
				rows.Add(row);
			}
			return rows;
		}

		private static string Value(Dictionary<string, string> row, string column)
		{
			string value;
			return row.TryGetValue(column, out value) ? value : null;
		}

		private static int NonEmptyCount(string[] values)
		{
			int n = 0;
			for (int i = 0; i < values.Length; i++) if (!string.IsNullOrEmpty(values[i])) n = i + 1;
			return n;
		}

		private string Lookup(Dictionary<string, string> row, TableDef table, string column)
		{
			if (table.Column(column) == null) throw new Exception("Column [" + column + "] does not exist in table [" + table.Name + "].");
			string value;
			return row.TryGetValue(column, out value) ? value : null;
		}

		/// <summary>The ids of the rows an UPDATE or DELETE names: its ID = value, or the rows its criteria find.</summary>
		private List<string> MatchingIds(TableDef table, ICriterion criteria)
		{
			List<string> ids = new List<string>();
			string id = IdCriterion(criteria);
			if (id != null && criteria is ComparisonCriterion)
			{
				ids.Add(id);
				return ids;
			}
			if (criteria == null) throw new Exception("An UPDATE or DELETE must name the rows it changes with a WHERE clause.");
			foreach (Dictionary<string, string> row in ReadRows(table, criteria, false))
			{
				string v;
				if (row.TryGetValue("ID", out v) && !string.IsNullOrEmpty(v)) ids.Add(v);
			}
			return ids;
		}

		/// <summary>The value of an ID = value condition that the whole criteria require, or null.</summary>
		private string IdCriterion(ICriterion criteria)
		{
			ComparisonCriterion c = criteria as ComparisonCriterion;
			if (c != null)
			{
				if (c.Operator == "=" && ColumnNameComparer.AreEqual(c.Left.Text, "ID") && c.Right.Kind != ValueKind.Column) return c.Right.Resolve(parameters);
				return null;
			}
			CompoundCriterion compound = criteria as CompoundCriterion;
			if (compound != null && !compound.IsOr) return IdCriterion(compound.Left) ?? IdCriterion(compound.Right);
			return null;
		}

		/// <summary>The bridge operations' inputs that describe the table.</summary>
		private RSBItem TableInput(TableDef table)
		{
			RSBItem input = HostBridge.NewItem(session);
			input.SetAttr("entityname", table.Entity);
			input.SetAttr("objecttype", table.ObjectType);
			input.SetAttr("tablename", table.Name);
			if (!string.IsNullOrEmpty(table.LineKey)) input.SetAttr("linekey", table.LineKey);
			foreach (KeyValuePair<string, string> fixedInput in table.Inputs) input.SetAttr(fixedInput.Key, fixedInput.Value);
			string pseudo = session.GetPseudoColumns();
			if (!string.IsNullOrEmpty(pseudo)) input.SetAttr("pseudocolumns", pseudo);
			return input;
		}

		/// <summary>
		/// Sets the written columns as inputs: Name#n is the n-th value of a line column, and a header's
		/// aggregate column also names its line tables.
		/// </summary>
		private void SetValues(TableDef table, RSBItem input, List<string> names, List<QueryValue> values, bool isInsert)
		{
			bool aggregate = false;
			for (int i = 0; i < names.Count; i++)
			{
				string name = names[i];
				int index = 0;
				int hash = name.IndexOf('#');
				if (hash >= 0)
				{
					string number = name.Substring(hash + 1);
					name = name.Substring(0, hash);
					index = string.IsNullOrEmpty(number) ? -1 : int.Parse(number, CultureInfo.InvariantCulture) - 1;
				}
				ColumnDef column = table.Column(name);
				if (column == null) throw new Exception("Column [" + name + "] does not exist in table [" + table.Name + "].");
				if (column.IsReadOnly) throw new Exception("Column [" + column.Name + "] of table [" + table.Name + "] is read-only.");
				string value = values[i].Resolve(parameters);
				if (value == null) continue;
				if (IsAggregate(table, column.Name))
				{
					aggregate = true;
					input.SetAttr(column.Name, value);
				}
				else if (index < 0) input.SetAttr(column.Attr + "#", value);
				else input.SetAttr(column.Attr, value, index);
			}
			if (aggregate) SetAggregateInputs(table, input);
		}

		/// <summary>Names a header's aggregate columns and the line tables and line keys they stand for; the lines are read too.</summary>
		private static void SetAggregateInputs(TableDef table, RSBItem input)
		{
			input.SetAttr("aggregatecolumns", table.AggregateColumns);
			input.SetAttr("childtables", table.ChildTables);
			input.SetAttr("childlinekeys", table.ChildLineKeys);
			input.SetAttr("includelineitems", "true");
		}

		private static bool IsAggregate(TableDef table, string column)
		{
			if (string.IsNullOrEmpty(table.AggregateColumns)) return false;
			foreach (string a in table.AggregateColumns.Split(','))
			{
				if (string.Equals(a.Trim(), column, StringComparison.OrdinalIgnoreCase)) return true;
			}
			return false;
		}

		/// <summary>What the operations read about the statement ("_query"): its table and text.</summary>
		private RSBItem Describe(SqlStatement statement, TableDef table)
		{
			RSBItem query = HostBridge.NewItem(session);
			query.SetAttr("table", table == null ? statement.Table : table.Name);
			query.SetAttr("tablename", table == null ? statement.Table : table.Name);
			query.SetAttr("query", command.GetText());
			query.SetAttr("_hashcode", "" + command.GetHashCode());
			if (statement is SelectStatement)
			{
				RSBItem tableItem = HostBridge.NewItem(session);
				tableItem.SetAttr("tablename", table.Name);
				PluginRegistry.Fill(query, new QueryContext(command, parameters, tableItem));
			}
			return query;
		}

		private void SetLastResult(RSBItem item)
		{
			Hashtable last = new Hashtable(StringComparer.OrdinalIgnoreCase);
			foreach (string attr in item.ListAttrs())
			{
				string key = StripPrefix(attr);
				if (!last.ContainsKey(key) || attr.Equals(key, StringComparison.OrdinalIgnoreCase)) last[key] = item.GetAttr(attr);
			}
			ProviderSession provider = session as ProviderSession;
			if (provider != null) provider.LastResult = last;
		}

		private static string StripPrefix(string attr)
		{
			return attr.StartsWith("qb:", StringComparison.OrdinalIgnoreCase) ? attr.Substring(3) : attr;
		}

		private static DataTable NewTable(TableDef table, List<ColumnDef> columns, SelectStatement select)
		{
			DataTable result = new DataTable(table.Name);
			Dictionary<string, int> seen = new Dictionary<string, int>(StringComparer.OrdinalIgnoreCase);
			for (int i = 0; i < columns.Count; i++)
			{
				string name = columns[i].Name;
				int n;
				if (seen.TryGetValue(name, out n)) { seen[name] = n + 1; name = name + (n + 1); }
				else seen[name] = 1;
				DataColumn column = result.Columns.Add(name, columns[i].ClrType);
				column.ExtendedProperties["iskey"] = columns[i].IsKey;
				column.ReadOnly = columns[i].IsReadOnly;
			}
			return result;
		}

		private static int CompareRows(Dictionary<string, string> x, Dictionary<string, string> y, List<KeyValuePair<string, bool>> order)
		{
			foreach (KeyValuePair<string, bool> o in order)
			{
				string a, b;
				x.TryGetValue(o.Key, out a);
				y.TryGetValue(o.Key, out b);
				int cmp = string.Compare(a, b, StringComparison.OrdinalIgnoreCase);
				if (cmp != 0) return o.Value ? -cmp : cmp;
			}
			return 0;
		}

		private static object ToValue(string value, Type type)
		{
			if (value == null || (value.Length == 0 && type != typeof(string))) return DBNull.Value;
			try
			{
				if (type == typeof(int)) return int.Parse(value, CultureInfo.InvariantCulture);
				if (type == typeof(decimal)) return decimal.Parse(value, NumberStyles.Float, CultureInfo.InvariantCulture);
				if (type == typeof(double)) return double.Parse(value, NumberStyles.Float, CultureInfo.InvariantCulture);
				if (type == typeof(bool)) return value == "1" || string.Equals(value, "true", StringComparison.OrdinalIgnoreCase);
				if (type == typeof(DateTime)) return DateTime.Parse(value, CultureInfo.InvariantCulture);
			}
			catch (FormatException)
			{
				return DBNull.Value;
			}
			return value;
		}
	}
}
