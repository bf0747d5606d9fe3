using System;
using System.Collections.Generic;
using MelmeTro;

namespace QbXml.Transactions
{
	/// <summary>
	/// Runs a bridge operation (quickbooksado...) in the engine's runtime (QbRequestContext), in a session
	/// whose "_connection" record holds the connection's settings and whose "_query" record describes the
	/// statement; the items the operation pushes are collected.
	/// </summary>
	internal static class HostBridge
	{
		public static RSBItem NewItem(CacheConnection session)
		{
			return ItemFactory.NewItem();
		}

		public static List<RSBItem> Call(CacheConnection session, string operation, RSBItem input, RSBItem query)
		{
			QbSessionScope scope = Scope(session);
			DataRecord connection = scope.GetRecord("_connection");
			new ConnectionContext(session).Fill(connection);
			connection[CacheConnection.ConnectionObjectKey] = session.ConnectionKey;

			DataRecord record = scope.GetRecord("_query");
			record.SetSize(0);
			if (query != null)
			{
				foreach (string name in query.ListAttrs()) record[name] = query.GetAttr(name);
			}

			Collector collector = new Collector();
			QbRequestContext.Run(operation, input, collector, scope);
			return collector.Items;
		}

		/// <summary>The connection's session; one per connection, so paged searches it opens stay known to it.</summary>
		private static QbSessionScope Scope(CacheConnection session)
		{
			ProviderSession provider = session as ProviderSession;
			if (provider == null) return new QbSessionScope();
			if (provider.Scope == null) provider.Scope = new QbSessionScope();
			return provider.Scope;
		}

		/// <summary>Keeps a copy of each item the operation pushes.</summary>
		private class Collector : RSBCallback
		{
			public readonly List<RSBItem> Items = new List<RSBItem>();

			public void FireItem(RSBItem item)
			{
				RSBItem copy = ItemFactory.NewItem();
				copy.CopyFrom(item);
				Items.Add(copy);
			}
		}
	}
}
