using System.Collections;

namespace QbXml.Transactions
{
	/// <summary>
	/// A key/value table (the operations' shared tables of open searches and session tickets).
	/// Every storing member sets the value, replacing an earlier one; every reading member gives
	/// null for a missing key. A null key is a key like any other (e.g. no connection string).
	/// </summary>
	public class HashMap
	{
		private static readonly object NullKey = new object();
		private readonly Hashtable table = Hashtable.Synchronized(new Hashtable());

		private static object TableKey(object key) { return key ?? NullKey; }

		public void Put(object key, object value) { table[TableKey(key)] = value; }

		public object Get(object key) { return table[TableKey(key)]; }

		public object this[object key]
		{
			get { return table[TableKey(key)]; }
			set { table[TableKey(key)] = value; }
		}

		public bool ContainsKey(object key) { return table.ContainsKey(TableKey(key)); }
		public void Remove(object key) { table.Remove(TableKey(key)); }
	}
}
