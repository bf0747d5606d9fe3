// Stands in for the integration engine's runtime (which the provider carries in-process): the attribute record
// behind an item. It lives in this project because the operations and the ADO engine build and cast to it.

using System;
using System.Collections;
using System.Collections.Generic;
using System.Text.RegularExpressions;

namespace QbXml.Transactions
{
	/// <summary>
	/// An item's attributes in the order they were first set, each with one or more values.
	/// Names are compared without regard to case, and a name without a namespace prefix also finds
	/// the attribute under an operation's prefix (e.g. "listid" finds "qb:listid"). Value
	/// positions count from 1 here (the item interface counts from 0), and so does "name#i",
	/// which stands for the i-th value of name alone (e.g. "includecolumn#2").
	/// </summary>
	public class DataRecord
	{
		private List<string> names = new List<string>();
		private Dictionary<string, List<string>> values = new Dictionary<string, List<string>>(StringComparer.OrdinalIgnoreCase);

		/// <summary>The stored name the given name finds, or null.</summary>
		internal string Resolve(string name)
		{
			if (name == null) return null;
			if (name.EndsWith("#")) name = name.Substring(0, name.Length - 1);
			if (values.ContainsKey(name)) return FindName(name);
			if (name.IndexOf(':') < 0)
			{
				foreach (string n in names)
				{
					int colon = n.IndexOf(':');
					if (colon >= 0 && string.Equals(n.Substring(colon + 1), name, StringComparison.OrdinalIgnoreCase)) return n;
				}
			}
			return null;
		}

		private string FindName(string name)
		{
			foreach (string n in names)
			{
				if (string.Equals(n, name, StringComparison.OrdinalIgnoreCase)) return n;
			}
			return null;
		}

		/// <summary>Splits "name#i" into name and i (from 1); false for a name of another form.</summary>
		internal static bool SplitIndex(string name, out string baseName, out int index)
		{
			Match m = Regex.Match(name ?? "", "^(.+)#([0-9]+)$");
			baseName = m.Success ? m.Groups[1].Value : null;
			index = m.Success ? int.Parse(m.Groups[2].Value) : 0;
			return m.Success && index >= 1;
		}

		/// <summary>The values of the attribute (empty when it is not set); for "name#i" the i-th value alone.</summary>
		internal List<string> Values(string name)
		{
			string n = Resolve(name);
			string baseName;
			int index;
			if (n == null && SplitIndex(name, out baseName, out index))
			{
				string v = GetValue(baseName, index);
				return v == null ? new List<string>() : new List<string> { v };
			}
			return n == null ? new List<string>() : values[n];
		}

		/// <summary>The value list of the attribute, created empty when it is not set yet.</summary>
		internal List<string> ValuesForWrite(string name)
		{
			if (name.EndsWith("#")) name = name.Substring(0, name.Length - 1);
			string n = FindName(name);
			if (n != null) return values[n];
			List<string> list = new List<string>();
			names.Add(name);
			values[name] = list;
			return list;
		}

		internal void RemoveName(string name)
		{
			string n = FindName(name);
			if (n == null) return;
			names.Remove(n);
			values.Remove(n);
		}

		internal List<string> Names()
		{
			return new List<string>(names);
		}

		/// <summary>The first value, or null.</summary>
		public string GetValue(string name)
		{
			List<string> v = Values(name);
			return v.Count > 0 ? v[0] : null;
		}

		/// <summary>The value at position index (from 1), or null.</summary>
		public string GetValue(string name, int index)
		{
			List<string> v = Values(name);
			return index >= 1 && index <= v.Count ? v[index - 1] : null;
		}

		/// <summary>How many values the attribute holds.</summary>
		public int GetCount(string name)
		{
			return Values(name).Count;
		}

		public int GetInt(string name)
		{
			return GetCount(name);
		}

		/// <summary>The first value; setting replaces all values with this one ("name#i" sets the i-th value alone).</summary>
		public string this[string name]
		{
			get { return GetValue(name); }
			set
			{
				string baseName;
				int index;
				if (SplitIndex(name, out baseName, out index))
				{
					List<string> at = ValuesForWrite(baseName);
					while (at.Count < index) at.Add("");
					at[index - 1] = value;
					return;
				}
				List<string> v = ValuesForWrite(name);
				v.Clear();
				v.Add(value);
			}
		}

		public string this[string name, int index]
		{
			get { return GetValue(name, index); }
		}

		/// <summary>The names matching the pattern ('*' for any text); null gives all names.</summary>
		public LineItemGroupList GetKeys(string pattern)
		{
			LineItemGroupList keys = new LineItemGroupList();
			Regex match = pattern == null ? null : new Regex("^" + Regex.Escape(pattern).Replace("\\*", ".*") + "$", RegexOptions.IgnoreCase);
			foreach (string n in names)
			{
				if (match == null || match.IsMatch(n)) keys.Add(n);
			}
			return keys;
		}

		/// <summary>The number of attributes.</summary>
		public int GetSize()
		{
			return names.Count;
		}

		/// <summary>Keeps only the first size attributes.</summary>
		public void SetSize(int size)
		{
			while (names.Count > size)
			{
				values.Remove(names[names.Count - 1]);
				names.RemoveAt(names.Count - 1);
			}
		}

		/// <summary>The attributes: a copy, names in order, each with its list of values.</summary>
		public IList GetEntries()
		{
			ArrayList entries = new ArrayList();
			foreach (string n in names)
			{
				entries.Add(new KeyValuePair<string, List<string>>(n, new List<string>(values[n])));
			}
			return entries;
		}

		/// <summary>Replaces the attributes with copies of the given ones (from GetEntries).</summary>
		public void SetEntries(IList entries)
		{
			names.Clear();
			values.Clear();
			foreach (KeyValuePair<string, List<string>> e in entries)
			{
				names.Add(e.Key);
				values[e.Key] = new List<string>(e.Value);
			}
		}

		public IList GetAttrs()
		{
			return GetEntries();
		}

		public void SetAttrs(IList entries)
		{
			SetEntries(entries);
		}

		/// <summary>The attributes as a parameter table: one string per single value, a string[] for several.</summary>
		public ParameterMap ToParameterMap()
		{
			ParameterMap map = new ParameterMap();
			Hashtable table = map;
			foreach (string n in names)
			{
				List<string> v = values[n];
				table[n] = v.Count == 1 ? (object)v[0] : v.ToArray();
			}
			return map;
		}

		/// <summary>Sets the attributes of a parameter table (as made by ToParameterMap), replacing those of the same name.</summary>
		public void SetFromParameterMap(ParameterMap map)
		{
			foreach (DictionaryEntry e in (Hashtable)map)
			{
				List<string> v = ValuesForWrite((string)e.Key);
				v.Clear();
				if (e.Value is string[]) v.AddRange((string[])e.Value);
				else v.Add(e.Value == null ? null : e.Value.ToString());
			}
		}
	}
}
