using System.Collections;

namespace QbXml.Transactions
{
	/// <summary>
	/// An ordered list of objects (line item groups, rows, keys, parameters). Positions count
	/// from 0.
	/// </summary>
	public class LineItemGroupList : ArrayList
	{
		/// <summary>The number of entries.</summary>
		public int GetCount() { return Count; }

		/// <summary>The entry at the position.</summary>
		public object GetItem(int index) { return this[index]; }

		/// <summary>The last entry.</summary>
		public object GetLast() { return this[Count - 1]; }

		/// <summary>Replaces the entry at the position.</summary>
		public void SetAt(object value, int index) { this[index] = value; }
	}

	/// <summary>Count() as a call, as some callers write it, next to the Count property.</summary>
	public static class LineItemGroupListCount
	{
		public static int Count(this LineItemGroupList list) { return list.Count; }
	}
}
