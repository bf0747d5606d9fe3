// Stands in for the integration engine's runtime (which the provider carries in-process): the connection's
// context handed to the engine with each request. It lives in this project because CacheConnection creates it.

using System;
using MelmeTro;

namespace QbXml.Transactions
{
	/// <summary>
	/// The connection as a request context: its settings become the session's "_connection"
	/// record, with "_hashcode" identifying the connection.
	/// </summary>
	public class ConnectionContext : RSBBasicItem
	{
		private readonly CacheConnection connection;

		public ConnectionContext(CacheConnection connection)
		{
			this.connection = connection;
		}

		/// <summary>Writes the connection's settings into the record.</summary>
		internal void Fill(DataRecord record)
		{
			foreach (string name in connection.GetSettingNames())
			{
				record[name] = connection.GetSetting(name);
			}
			record["_hashcode"] = "" + connection.GetHashCode();
		}
	}
}
