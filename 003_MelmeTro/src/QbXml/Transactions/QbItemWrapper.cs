// Stands in for the integration engine's runtime (which the provider carries in-process): the engine's item, an
// RSBItem over a DataRecord. It lives in this project because the operations cast their items to it.

using System;
using System.Collections.Generic;
using System.Text.RegularExpressions;
using MelmeTro;

namespace QbXml.Transactions
{
	/// <summary>
	/// The engine's item: named attributes kept in a DataRecord. A name ending in '#' adds a value,
	/// and "name#i" stands for the i-th value of name (from 1); positions passed apart count from 0.
	/// </summary>
	public class QbItemWrapper : RSBItem
	{
		private readonly DataRecord record;
		private bool engineItem;

		public QbItemWrapper() : this(new DataRecord())
		{
		}

		public QbItemWrapper(DataRecord record)
		{
			this.record = record;
		}

		/// <summary>The record holding the attributes (the same one under each of its names).</summary>
		public DataRecord GetRecord() { return record; }

		/// <summary>
		/// Marks the item as built by the engine itself (a cached row, the column list) rather than
		/// pushed by an operation: such an item reaches a caller as it is, without the operation's
		/// namespace prefix.
		/// </summary>
		public void SetEngineItem(bool value) { engineItem = value; }
		internal bool IsEngineItem() { return engineItem; }

		public void SetAttr(string name, string value)
		{
			string baseName;
			int index;
			if (DataRecord.SplitIndex(name, out baseName, out index))
			{
				SetAttr(baseName, value, index - 1);
				return;
			}
			List<string> v = record.ValuesForWrite(name);
			if (!name.EndsWith("#")) v.Clear();
			v.Add(value);
		}

		public void SetAttr(string name, string value, int i)
		{
			List<string> v = record.ValuesForWrite(name);
			while (v.Count <= i) v.Add("");
			v[i] = value;
		}

		public string GetAttr(string name)
		{
			return record.GetValue(name);
		}

		public string GetAttr(string name, int i)
		{
			return record.GetValue(name, i + 1);
		}

		public int GetAttrCount(string name)
		{
			return record.GetCount(name);
		}

		public string[] ListAttrs()
		{
			return record.Names().ToArray();
		}

		public string[] ListAttrs(string pattern)
		{
			return (string[])record.GetKeys(pattern).ToArray(typeof(string));
		}

		public void CopyFrom(RSBItem item)
		{
			record.SetSize(0);
			foreach (string name in item.ListAttrs())
			{
				List<string> v = record.ValuesForWrite(name);
				for (int i = 0; i < item.GetAttrCount(name); i++) v.Add(item.GetAttr(name, i));
			}
		}

		/// <summary>Removes the attributes matching the pattern ('*' for any text); null removes all.</summary>
		internal void Clear(string pattern)
		{
			if (pattern == null)
			{
				record.SetSize(0);
				return;
			}
			foreach (string name in ListAttrs(pattern)) record.RemoveName(name);
		}
	}
}
