using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text;

namespace QbXml.Transactions
{
	/// <summary>
	/// One parsed statement of a command: its text and, when the text is SQL the engine knows, the
	/// statement tree in Statement.
	/// </summary>
	public class SqlCommand
	{
		/// <summary>The parsed statement; null when the text is not SQL (a bare procedure or table name).</summary>
		public SqlStatement Statement;
		protected string text = "";

		public SqlCommand() { }

		/// <summary>The command text as given.</summary>
		public string GetText() { return text; }

		/// <summary>The SELECT, or null.</summary>
		public SelectStatement GetSelect() { return Statement as SelectStatement; }

		/// <summary>The EXEC, or null.</summary>
		public ExecStatement GetExec() { return Statement as ExecStatement; }

		/// <summary>A CACHE statement; this engine parses none.</summary>
		public CacheStatement GetCache() { return Statement as CacheStatement; }

		/// <summary>Design-time schema, internal, truncate, reset, create and updategram forms; this engine parses none of them.</summary>
		public InternalQuery GetDesignTimeSchemaQuery() { return null; }
		public InternalQuery GetInternalQuery() { return null; }
		public InternalQuery GetTruncateQuery() { return null; }
		public ResetCacheQuery GetResetCache() { return null; }
		public CreateQuery GetCreate() { return null; }
		public Updategram GetUpdategram() { return null; }
		public object z() { return null; }
		public object y() { return null; }

		/// <summary>Parses one statement.</summary>
		public static SqlCommand Parse(string sql)
		{
			SqlCommand c = new SqlCommand();
			c.text = sql == null ? "" : sql.Trim();
			c.Statement = new StatementParser(c.text).ParseStatement();
			return c;
		}

		public static SqlCommand Parse(string sql, bool normalize)
		{
			return Parse(sql);
		}

		/// <summary>Wraps a statement tree.</summary>
		public static SqlCommand FromStatement(SqlStatement statement)
		{
			SqlCommand c = new SqlCommand();
			c.Statement = statement;
			c.text = statement.GetText();
			return c;
		}

		/// <summary>Whether the text is a query that returns rows.</summary>
		public static bool ReturnsRows(string sql)
		{
			return sql != null && sql.TrimStart().StartsWith("SELECT", StringComparison.OrdinalIgnoreCase);
		}
	}

	/// <summary>
	/// A statement of a command as the command holds it; the text is parsed when it is SQL.
	/// </summary>
	public class CommandStatement : SqlCommand
	{
		/// <summary>Splits the text at semicolons outside quotes and parses each statement.</summary>
		public static CommandStatement[] Split(string sql)
		{
			List<CommandStatement> list = new List<CommandStatement>();
			foreach (string part in StatementParser.Split(sql))
			{
				list.Add(FromText(part));
			}
			if (list.Count == 0) list.Add(FromText(""));
			return list.ToArray();
		}

		/// <summary>One statement; text that is not SQL stays unparsed (Statement is null).</summary>
		public static CommandStatement FromText(string sql)
		{
			CommandStatement c = new CommandStatement();
			c.text = sql == null ? "" : sql.Trim();
			if (StatementParser.LooksLikeSql(c.text))
			{
				c.Statement = new StatementParser(c.text).ParseStatement();
			}
			return c;
		}
	}

	/// <summary>Base of the statement trees: the Table, its Criteria, SelectColumns and Joins.</summary>
	public class SqlStatement
	{
		public string Table;
		public ICriterion Criteria;
		public AttributeList<SelectColumn> SelectColumns = new AttributeList<SelectColumn>();
		public AttributeList<object> Joins = new AttributeList<object>();
		public string Text = "";

		public SqlStatement Clone() { return (SqlStatement)MemberwiseClone(); }

		public string GetText() { return Text; }
	}

	/// <summary>SELECT columns FROM table [WHERE criteria] [ORDER BY column [ASC|DESC], ...].</summary>
	public class SelectStatement : SqlStatement
	{
		public bool AllColumns;
		public List<KeyValuePair<string, bool>> OrderBy = new List<KeyValuePair<string, bool>>();
	}

	/// <summary>INSERT INTO table (columns) VALUES (values).</summary>
	public class InsertStatement : SqlStatement
	{
		public List<string> Columns = new List<string>();
		public List<QueryValue> Values = new List<QueryValue>();
	}

	/// <summary>UPDATE table SET column = value, ... [WHERE criteria].</summary>
	public class UpdateStatement : SqlStatement
	{
		public List<string> Columns = new List<string>();
		public List<QueryValue> Values = new List<QueryValue>();
	}

	/// <summary>DELETE FROM table [WHERE criteria].</summary>
	public class DeleteStatement : SqlStatement
	{
	}

	/// <summary>EXEC[UTE] procedure [@name = value, ...]; Table holds the procedure name.</summary>
	public class ExecStatement : SqlStatement
	{
		public List<string> Names = new List<string>();
		public List<QueryValue> Values = new List<QueryValue>();
	}

	/// <summary>A CACHE statement (its Inner statement, target Table); this engine parses none.</summary>
	public class CacheStatement : SqlStatement
	{
		public SqlStatement Inner;
		public string RenameTo;
		public bool SchemaOnly, DropExisting, Truncate, AutoCommit, AlterSchema;
		public bool t() { return false; }
	}

	/// <summary>An internal query: its table and SQL text.</summary>
	public class InternalQuery
	{
		public string Table;
		public string Sql;
	}

	/// <summary>A CREATE TABLE: its columns.</summary>
	public class CreateQuery
	{
		public AttributeList<ColumnDefinition> Columns = new AttributeList<ColumnDefinition>();
	}

	/// <summary>A RESET CACHE: all (All) or a count (agw).</summary>
	public class ResetCacheQuery
	{
		public bool All;
		public int agw;
	}

	/// <summary>An updategram's text.</summary>
	public class Updategram
	{
		private string text;
		public Updategram(string t) { text = t; }
		public string GetText() { return text; }
	}

	/// <summary>The sync blocks of an updategram.</summary>
	public class UpdategramParser
	{
		private string text;
		public UpdategramParser(string t) { text = t; }
		public SyncBlock[] GetSyncBlocks() { return new SyncBlock[] { new SyncBlock(text) }; }
	}

	/// <summary>One sync block: its statements.</summary>
	public class SyncBlock
	{
		private List<string> statements = new List<string>();
		public SyncBlock(string text) { statements.AddRange(StatementParser.Split(text)); }
		public int Count() { return statements.Count; }
		public Sync GetSync(int index) { return new Sync(statements[index]); }

		public class Sync
		{
			private string text;
			public Sync(string t) { text = t; }
			public string GetText() { return text; }
		}
	}

	/// <summary>Kinds of column definitions.</summary>
	public enum SelectColumnKind { Column, TableSchema }

	/// <summary>A selected column: its Name, Alias, Kind and TableSchema.</summary>
	public class SelectColumn
	{
		public string Name;
		public string Alias;
		public SelectColumnKind Kind = SelectColumnKind.Column;
		public TableSchema TableSchema;
	}

	/// <summary>A function in a select list: its Name and Arguments (SelectColumn, SelectFunction or QueryValue).</summary>
	public class SelectFunction : SelectColumn
	{
		public LineItemGroupList Arguments = new LineItemGroupList();
	}

	/// <summary>A column of a CREATE TABLE.</summary>
	public class ColumnDefinition
	{
		public string Name;
		public string DataType;
		public bool IsKey;
		public string ColumnSize;
		public bool IsNullable;
		public string DefaultValue;
		public bool AutoIncrement;
		public string EngineDataType() { return DataType; }
	}

	/// <summary>A WHERE condition.</summary>
	public interface ICriterion
	{
		/// <summary>The condition after folding constants: true, false or the remaining criterion.</summary>
		object Fold();
		bool Matches(Func<string, string> valueOf, AttributeList<ColumnInfo> parameters);
	}

	public enum ValueKind { String, Number, Column, Parameter, Null }

	/// <summary>A literal, column or parameter in a condition or values list; Text holds its text.</summary>
	public class QueryValue
	{
		public string Text;
		public ValueKind Kind;

		public QueryValue(string text, ValueKind kind) { Text = text; Kind = kind; }

		public override string ToString() { return Text; }

		/// <summary>Whether this is a @parameter.</summary>
		public bool IsParameter() { return Kind == ValueKind.Parameter; }

		/// <summary>The value with parameters resolved; null for NULL.</summary>
		public string Resolve(AttributeList<ColumnInfo> parameters)
		{
			if (Kind == ValueKind.Null) return null;
			if (Kind == ValueKind.Parameter)
			{
				ColumnInfo p = parameters == null ? null : ColumnLookup.Find(parameters, Text);
				if (p == null) throw new Exception("No value was given for the parameter " + Text + ".");
				return p.Value == null ? null : Convert.ToString(p.Value, CultureInfo.InvariantCulture);
			}
			return Text;
		}
	}

	/// <summary>column operator value (=, !=, &lt;&gt;, &lt;, &lt;=, &gt;, &gt;=, LIKE, IS [NOT] NULL).</summary>
	public class ComparisonCriterion : ICriterion
	{
		public QueryValue Left;
		public string Operator;
		public QueryValue Right;

		public object Fold() { return this; }

		public bool Matches(Func<string, string> valueOf, AttributeList<ColumnInfo> parameters)
		{
			string left = valueOf(Left.Text);
			string op = Operator.ToUpperInvariant();
			if (op == "IS NULL") return string.IsNullOrEmpty(left);
			if (op == "IS NOT NULL") return !string.IsNullOrEmpty(left);
			string right = Right.Kind == ValueKind.Column ? valueOf(Right.Text) : Right.Resolve(parameters);
			if (left == null || right == null) return false;
			if (op == "LIKE")
			{
				string pattern = "^" + System.Text.RegularExpressions.Regex.Escape(right).Replace("%", ".*").Replace("_", ".") + "$";
				return System.Text.RegularExpressions.Regex.IsMatch(left, pattern, System.Text.RegularExpressions.RegexOptions.IgnoreCase | System.Text.RegularExpressions.RegexOptions.Singleline);
			}
			int cmp;
			double l, r;
			if (double.TryParse(left, NumberStyles.Float, CultureInfo.InvariantCulture, out l) && double.TryParse(right, NumberStyles.Float, CultureInfo.InvariantCulture, out r))
				cmp = l.CompareTo(r);
			else
				cmp = string.Compare(left, right, StringComparison.OrdinalIgnoreCase);
			switch (op)
			{
				case "=": return cmp == 0;
				case "!=":
				case "<>": return cmp != 0;
				case "<": return cmp < 0;
				case "<=": return cmp <= 0;
				case ">": return cmp > 0;
				case ">=": return cmp >= 0;
			}
			throw new Exception("Unsupported operator " + Operator + ".");
		}
	}

	/// <summary>Left AND/OR Right.</summary>
	public class CompoundCriterion : ICriterion
	{
		public ICriterion Left;
		public ICriterion Right;
		public bool IsOr;

		public object Fold() { return this; }

		public bool Matches(Func<string, string> valueOf, AttributeList<ColumnInfo> parameters)
		{
			return IsOr ? (Left.Matches(valueOf, parameters) || Right.Matches(valueOf, parameters))
				: (Left.Matches(valueOf, parameters) && Right.Matches(valueOf, parameters));
		}
	}

	/// <summary>
	/// Reads SELECT, INSERT, UPDATE, DELETE and EXEC statements. Identifiers may be bracketed ([a b]) and may
	/// hold '#' (ItemAccount#1); strings are single-quoted with '' for a quote; @name is a parameter.
	/// </summary>
	public class StatementParser
	{
		private readonly string sql;
		private int pos;

		public StatementParser(string text) { sql = text ?? ""; }

		public static bool LooksLikeSql(string text)
		{
			string t = (text ?? "").TrimStart().ToUpperInvariant();
			foreach (string k in new string[] { "SELECT", "INSERT", "UPDATE", "DELETE", "EXEC" })
			{
				if (t.StartsWith(k) && (t.Length == k.Length || !char.IsLetterOrDigit(t[k.Length]) || k == "EXEC")) return true;
			}
			return false;
		}

		/// <summary>Splits at semicolons outside quotes and brackets; empty parts are dropped.</summary>
		public static List<string> Split(string text)
		{
			List<string> parts = new List<string>();
			StringBuilder current = new StringBuilder();
			bool inString = false, inBracket = false;
			foreach (char c in text ?? "")
			{
				if (c == '\'' && !inBracket) inString = !inString;
				else if (c == '[' && !inString) inBracket = true;
				else if (c == ']' && !inString) inBracket = false;
				if (c == ';' && !inString && !inBracket)
				{
					if (current.ToString().Trim().Length > 0) parts.Add(current.ToString().Trim());
					current.Length = 0;
					continue;
				}
				current.Append(c);
			}
			if (current.ToString().Trim().Length > 0) parts.Add(current.ToString().Trim());
			return parts;
		}

		public SqlStatement ParseStatement()
		{
			string keyword = Word();
			SqlStatement statement;
			switch (keyword.ToUpperInvariant())
			{
				case "SELECT": statement = ParseSelect(); break;
				case "INSERT": statement = ParseInsert(); break;
				case "UPDATE": statement = ParseUpdate(); break;
				case "DELETE": statement = ParseDelete(); break;
				case "EXEC":
				case "EXECUTE": statement = ParseExec(); break;
				default: throw Error("Unsupported statement");
			}
			SkipSpace();
			if (pos < sql.Length && sql[pos] == ';') pos++;
			SkipSpace();
			if (pos < sql.Length) throw Error("Unexpected text");
			statement.Text = sql;
			return statement;
		}

		private SelectStatement ParseSelect()
		{
			SelectStatement s = new SelectStatement();
			if (TryWord("TOP")) Literal();
			do
			{
				SkipSpace();
				if (Peek() == '*') { pos++; s.AllColumns = true; continue; }
				string name = Identifier();
				SelectColumn column = new SelectColumn();
				column.Name = name;
				column.Alias = name;
				if (TryWord("AS")) column.Alias = Identifier();
				s.SelectColumns.Add(column);
			} while (TrySymbol(","));
			Expect("FROM");
			s.Table = Identifier();
			if (TryWord("WHERE")) s.Criteria = ParseOr();
			if (TryWord("ORDER"))
			{
				Expect("BY");
				do
				{
					string col = Identifier();
					bool desc = false;
					if (TryWord("DESC")) desc = true; else TryWord("ASC");
					s.OrderBy.Add(new KeyValuePair<string, bool>(col, desc));
				} while (TrySymbol(","));
			}
			return s;
		}

		private InsertStatement ParseInsert()
		{
			InsertStatement s = new InsertStatement();
			Expect("INTO");
			s.Table = Identifier();
			ExpectSymbol("(");
			do { s.Columns.Add(Identifier()); } while (TrySymbol(","));
			ExpectSymbol(")");
			Expect("VALUES");
			ExpectSymbol("(");
			do { s.Values.Add(Literal()); } while (TrySymbol(","));
			ExpectSymbol(")");
			if (s.Columns.Count != s.Values.Count) throw Error("The number of columns and values differ");
			return s;
		}

		private UpdateStatement ParseUpdate()
		{
			UpdateStatement s = new UpdateStatement();
			s.Table = Identifier();
			Expect("SET");
			do
			{
				s.Columns.Add(Identifier());
				ExpectSymbol("=");
				s.Values.Add(Literal());
			} while (TrySymbol(","));
			if (TryWord("WHERE")) s.Criteria = ParseOr();
			return s;
		}

		private DeleteStatement ParseDelete()
		{
			DeleteStatement s = new DeleteStatement();
			Expect("FROM");
			s.Table = Identifier();
			if (TryWord("WHERE")) s.Criteria = ParseOr();
			return s;
		}

		private ExecStatement ParseExec()
		{
			ExecStatement s = new ExecStatement();
			s.Table = Identifier();
			SkipSpace();
			if (pos >= sql.Length || sql[pos] == ';') return s;
			do
			{
				SkipSpace();
				string name = null;
				if (Peek() == '@')
				{
					int start = pos;
					QueryValue p = Literal();
					if (TrySymbol("=")) name = p.Text.Substring(1);
					else { pos = start; }
				}
				if (name == null) name = "param" + (s.Names.Count + 1);
				s.Names.Add(name);
				s.Values.Add(Literal());
			} while (TrySymbol(","));
			return s;
		}

		private ICriterion ParseOr()
		{
			ICriterion left = ParseAnd();
			while (TryWord("OR"))
			{
				left = new CompoundCriterion { Left = left, Right = ParseAnd(), IsOr = true };
			}
			return left;
		}

		private ICriterion ParseAnd()
		{
			ICriterion left = ParseUnary();
			while (TryWord("AND"))
			{
				left = new CompoundCriterion { Left = left, Right = ParseUnary() };
			}
			return left;
		}

		private ICriterion ParseUnary()
		{
			if (TrySymbol("("))
			{
				ICriterion inner = ParseOr();
				ExpectSymbol(")");
				return inner;
			}
			ComparisonCriterion c = new ComparisonCriterion();
			c.Left = new QueryValue(Identifier(), ValueKind.Column);
			if (TryWord("IS"))
			{
				bool not = TryWord("NOT");
				Expect("NULL");
				c.Operator = not ? "IS NOT NULL" : "IS NULL";
				c.Right = new QueryValue(null, ValueKind.Null);
				return c;
			}
			if (TryWord("LIKE")) c.Operator = "LIKE";
			else
			{
				SkipSpace();
				string[] ops = { "<=", ">=", "<>", "!=", "=", "<", ">" };
				c.Operator = null;
				foreach (string op in ops)
				{
					if (string.CompareOrdinal(sql, pos, op, 0, op.Length) == 0) { c.Operator = op; pos += op.Length; break; }
				}
				if (c.Operator == null) throw Error("Expected a comparison");
			}
			SkipSpace();
			if (Peek() == '[' || (char.IsLetter(Peek()) && !PeekWord("NULL"))) c.Right = new QueryValue(Identifier(), ValueKind.Column);
			else c.Right = Literal();
			return c;
		}

		private QueryValue Literal()
		{
			SkipSpace();
			char c = Peek();
			if (c == '\'')
			{
				StringBuilder sb = new StringBuilder();
				pos++;
				while (true)
				{
					if (pos >= sql.Length) throw Error("Unterminated string");
					if (sql[pos] == '\'')
					{
						if (pos + 1 < sql.Length && sql[pos + 1] == '\'') { sb.Append('\''); pos += 2; continue; }
						pos++;
						break;
					}
					sb.Append(sql[pos++]);
				}
				return new QueryValue(sb.ToString(), ValueKind.String);
			}
			if (c == '@')
			{
				int start = pos++;
				while (pos < sql.Length && (char.IsLetterOrDigit(sql[pos]) || sql[pos] == '_' || sql[pos] == '#')) pos++;
				return new QueryValue(sql.Substring(start, pos - start), ValueKind.Parameter);
			}
			if (char.IsDigit(c) || c == '-' || c == '+' || c == '.')
			{
				int start = pos++;
				while (pos < sql.Length && (char.IsDigit(sql[pos]) || sql[pos] == '.' || sql[pos] == 'E' || sql[pos] == 'e')) pos++;
				return new QueryValue(sql.Substring(start, pos - start), ValueKind.Number);
			}
			if (TryWord("NULL")) return new QueryValue(null, ValueKind.Null);
			if (TryWord("TRUE")) return new QueryValue("true", ValueKind.String);
			if (TryWord("FALSE")) return new QueryValue("false", ValueKind.String);
			throw Error("Expected a value");
		}

		private string Identifier()
		{
			SkipSpace();
			if (Peek() == '[')
			{
				StringBuilder sb = new StringBuilder();
				pos++;
				while (pos < sql.Length && sql[pos] != ']')
				{
					if (sql[pos] == '\\' && pos + 1 < sql.Length) pos++;
					sb.Append(sql[pos++]);
				}
				if (pos >= sql.Length) throw Error("Unterminated identifier");
				pos++;
				return sb.ToString();
			}
			int start = pos;
			while (pos < sql.Length && (char.IsLetterOrDigit(sql[pos]) || sql[pos] == '_' || sql[pos] == '#' || sql[pos] == '.' || sql[pos] == '$')) pos++;
			if (start == pos) throw Error("Expected a name");
			return sql.Substring(start, pos - start);
		}

		private string Word()
		{
			SkipSpace();
			int start = pos;
			while (pos < sql.Length && char.IsLetter(sql[pos])) pos++;
			return sql.Substring(start, pos - start);
		}

		private bool PeekWord(string word)
		{
			int save = pos;
			bool found = TryWord(word);
			pos = save;
			return found;
		}

		private bool TryWord(string word)
		{
			SkipSpace();
			if (pos + word.Length <= sql.Length && string.Compare(sql, pos, word, 0, word.Length, StringComparison.OrdinalIgnoreCase) == 0
				&& (pos + word.Length == sql.Length || !(char.IsLetterOrDigit(sql[pos + word.Length]) || sql[pos + word.Length] == '_')))
			{
				pos += word.Length;
				return true;
			}
			return false;
		}

		private void Expect(string word)
		{
			if (!TryWord(word)) throw Error("Expected " + word);
		}

		private bool TrySymbol(string symbol)
		{
			SkipSpace();
			if (string.CompareOrdinal(sql, pos, symbol, 0, symbol.Length) == 0) { pos += symbol.Length; return true; }
			return false;
		}

		private void ExpectSymbol(string symbol)
		{
			if (!TrySymbol(symbol)) throw Error("Expected '" + symbol + "'");
		}

		private char Peek() { return pos < sql.Length ? sql[pos] : '\0'; }

		private void SkipSpace() { while (pos < sql.Length && char.IsWhiteSpace(sql[pos])) pos++; }

		private Exception Error(string what)
		{
			return new Exception("Malformed SQL statement: " + what + " at position " + pos + " in [" + sql + "].");
		}
	}
}
