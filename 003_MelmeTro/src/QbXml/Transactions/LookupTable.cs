using System.Collections;

namespace QbXml.Transactions
{
	/// <summary>
	/// A key/value table. Keys gives a copy of the keys, so entries may be removed while going
	/// through it.
	/// </summary>
	public class LookupTable
	{
		private readonly Hashtable table = Hashtable.Synchronized(new Hashtable());

		public void Add(object key, object value) { table[key] = value; }
		public object GetValue(object key) { return table[key]; }
		public bool ContainsKey(object key) { return key != null && table.ContainsKey(key); }
		public void Remove(object key) { table.Remove(key); }

		public ICollection Keys
		{
			get { return new ArrayList(table.Keys); }
		}
	}
}
