using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Globalization;

namespace QbXml.Transactions
{
	/// <summary>The engine's list: Add, Count, ItemAt, Enumerate (snapshot enumerator), ToArray.</summary>
	public class AttributeList<T> : IEnumerable<T>
	{
		private readonly List<T> items;

		public AttributeList() { items = new List<T>(); }
		private AttributeList(List<T> list) { items = list; }

		public static explicit operator AttributeList<T>(List<T> list) { return new AttributeList<T>(list); }

		public void Add(T item) { items.Add(item); }
		public int Count() { return items.Count; }
		public T ItemAt(int index) { return items[index]; }
		public bool Contains(T item) { return items.Contains(item); }
		public void Clear() { items.Clear(); }
		public SnapshotEnumerator<T> Enumerate() { return new SnapshotEnumerator<T>(items); }
		public T[] ToArray(Type type) { return items.ToArray(); }

		public IEnumerator<T> GetEnumerator() { return items.GetEnumerator(); }
		IEnumerator IEnumerable.GetEnumerator() { return items.GetEnumerator(); }
	}

	/// <summary>An enumerator over a snapshot of a list: MoveNext, get_Current.</summary>
	public class SnapshotEnumerator<T> : IDisposable
	{
		private readonly T[] items;
		private int index = -1;

		public SnapshotEnumerator(IEnumerable<T> source) { items = new List<T>(source).ToArray(); }
		public bool MoveNext() { return ++index < items.Length; }
		public T get_Current() { return items[index]; }
		public void Dispose() { }
	}

	/// <summary>A dictionary: Get (or default), Put, Remove, Keys, EnumerateKeys.</summary>
	public class KeyedStore<K, V>
	{
		private readonly Dictionary<K, V> map = new Dictionary<K, V>();

		public V Get(K key)
		{
			V value;
			return key != null && map.TryGetValue(key, out value) ? value : default(V);
		}
		public void Put(K key, V value) { map[key] = value; }
		public bool ContainsKey(K key) { return key != null && map.ContainsKey(key); }
		public void Remove(K key) { map.Remove(key); }
		public void Clear() { map.Clear(); }
		public List<K> Keys() { return new List<K>(map.Keys); }
		public EntryEnumerator EnumerateKeys() { return new EntryEnumerator(new List<K>(map.Keys)); }
	}

	/// <summary>Walks keys: MoveNext, Current.</summary>
	public class EntryEnumerator
	{
		private readonly IList keys;
		private int index = -1;

		public EntryEnumerator(IList keys) { this.keys = keys; }
		public bool MoveNext() { return ++index < keys.Count; }
		public object Current() { return keys[index]; }
	}

	/// <summary>Named values handed to a script or an operation.</summary>
	public class ParameterMap : Hashtable
	{
		public ParameterMap() : base(StringComparer.OrdinalIgnoreCase) { }
		public void Put(string key, object value) { this[key] = value; }
		public object Get(string key) { return this[key]; }
		public EntryEnumerator EnumerateKeys() { return new EntryEnumerator(new ArrayList(Keys)); }
	}

	/// <summary>A command parameter as the engine sees it: Name, Value, Direction (0 in, 1 out, 2 both), DbType.</summary>
	public class ColumnInfo
	{
		public string Name;
		public object Value;
		public int Direction;
		public int DbType;
	}

	/// <summary>Conversions between the provider's and the engine's codes.</summary>
	internal static class ColumnLookup
	{
		/// <summary>The parameter with the name, with or without its '@'; null when none.</summary>
		public static ColumnInfo Find(AttributeList<ColumnInfo> parameters, string name)
		{
			if (parameters == null || name == null) return null;
			string bare = name.TrimStart('@');
			for (int i = 0; i < parameters.Count(); i++)
			{
				ColumnInfo p = parameters.ItemAt(i);
				if (p.Name != null && string.Equals(p.Name.TrimStart('@'), bare, StringComparison.OrdinalIgnoreCase)) return p;
			}
			return null;
		}

		/// <summary>Command type to phase: Text 1, StoredProcedure 4, TableDirect 512.</summary>
		public static int PhaseOf(CommandType type)
		{
			return (int)type;
		}

		/// <summary>Reader behaviour to mode bits; 2 marks schema only.</summary>
		public static int ModeOf(CommandBehavior behavior)
		{
			return (behavior & CommandBehavior.SchemaOnly) != 0 ? 2 : 0;
		}

		public static CommandBehavior BehaviorOf(int mode)
		{
			return (mode & 2) != 0 ? CommandBehavior.SchemaOnly : CommandBehavior.Default;
		}

		public static int TypeCodeOf(DbType type) { return (int)type; }

		/// <summary>The engine's name of a .NET type.</summary>
		public static string EngineTypeName(Type type)
		{
			if (type == null) return "string";
			if (type == typeof(int) || type == typeof(long) || type == typeof(short)) return "int";
			if (type == typeof(decimal)) return "decimal";
			if (type == typeof(double) || type == typeof(float)) return "double";
			if (type == typeof(bool)) return "bool";
			if (type == typeof(DateTime)) return "datetime";
			return "string";
		}

		/// <summary>Parses "name=value;name2='va;lue'" into a map.</summary>
		public static ParameterMap ParseConnectionString(string text)
		{
			ParameterMap map = new ParameterMap();
			if (string.IsNullOrEmpty(text)) return map;
			System.Data.Common.DbConnectionStringBuilder b = new System.Data.Common.DbConnectionStringBuilder();
			b.ConnectionString = text;
			foreach (string key in b.Keys)
			{
				map.Put(key, Convert.ToString(b[key]));
			}
			return map;
		}
	}

	/// <summary>Column-name equality, ignoring case.</summary>
	internal static class ColumnNameComparer
	{
		public static bool AreEqual(string a, string b)
		{
			return string.Equals(a, b, StringComparison.OrdinalIgnoreCase);
		}
	}

	/// <summary>
	/// A Config() request: "Name" reads a setting (IsRead is true), "Name=value" writes it.
	/// </summary>
	public class ConfigurationText
	{
		public readonly string Name;
		public readonly string Value;

		public ConfigurationText(string text)
		{
			text = text ?? "";
			int eq = text.IndexOf('=');
			Name = (eq < 0 ? text : text.Substring(0, eq)).Trim();
			Value = eq < 0 ? null : text.Substring(eq + 1).Trim();
		}

		public bool NameIs(string name) { return string.Equals(Name, name, StringComparison.OrdinalIgnoreCase); }
		public bool IsRead() { return Value == null; }
		public int IntValue() { return int.Parse(Value, CultureInfo.InvariantCulture); }
		public bool BoolValue() { return string.Equals(Value, "true", StringComparison.OrdinalIgnoreCase) || Value == "1"; }
	}

	/// <summary>The provider's fixed defaults (no query processor, no join support, no dynamic properties).</summary>
	internal class ValueStore
	{
		private readonly Dictionary<string, string> values = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);

		/// <summary>The value, or "" when unset.</summary>
		public string GetConstant(string name)
		{
			string v;
			return values.TryGetValue(name, out v) ? v : "";
		}

		public bool IsTrue(string name)
		{
			return string.Equals(GetConstant(name), "true", StringComparison.OrdinalIgnoreCase);
		}

	}

	/// <summary>Clock and array copy.</summary>
	internal static class ClockUtil
	{
		public static long NowMillis() { return DateTime.UtcNow.Ticks / TimeSpan.TicksPerMillisecond; }

		public static void Copy(Array source, int sourceIndex, Array target, int targetIndex, int length)
		{
			Array.Copy(source, sourceIndex, target, targetIndex, length);
		}
	}

	/// <summary>Splits text into tokens: HasMoreTokens, NextToken.</summary>
	internal class Tokenizer
	{
		private readonly string[] tokens;
		private int index;

		public Tokenizer(string text) : this(text, " \t\r\n") { }

		public Tokenizer(string text, string delimiters)
		{
			tokens = (text ?? "").Split(delimiters.ToCharArray(), StringSplitOptions.RemoveEmptyEntries);
		}

		public bool HasMoreTokens() { return index < tokens.Length; }

		public string NextToken()
		{
			if (index >= tokens.Length) throw new InvalidOperationException("No more tokens.");
			return tokens[index++];
		}
	}

	/// <summary>The engine's errors by code.</summary>
	internal static class EngineErrors
	{
		public static Exception FromCode(int code)
		{
			switch (code)
			{
				case 402: return ErrorFactory.CreateExceptionWithMessage(code, "Joins are not supported.");
				case 450: return ErrorFactory.CreateException(code);
			}
			return ErrorFactory.CreateException(code);
		}

		public static Exception WithMessage(int code, string message) { return ErrorFactory.CreateExceptionWithMessage(code, message); }

		public static Exception Wrap(Exception inner) { return ErrorFactory.WrapException(500, inner.Message, inner); }
	}
}
