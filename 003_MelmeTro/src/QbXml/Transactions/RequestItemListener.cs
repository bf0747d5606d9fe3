// Stands in for the integration engine's runtime (which the provider carries in-process): the listener that
// collects a request's items. It lives in this project because CacheConnection creates it.

using System;
using MelmeTro;

namespace QbXml.Transactions
{
	/// <summary>Collects the items a request pushes, in order.</summary>
	public class RequestItemListener : RSBCallback
	{
		private readonly RSBContext context;
		private readonly bool infoRequested;
		private LineItemGroupList items = new LineItemGroupList();
		private RSBItem last;

		/// <param name="context">The request's context.</param>
		/// <param name="infoRequested">Whether the request asks for a description (its items are collected the same way).</param>
		public RequestItemListener(RSBContext context, bool infoRequested)
		{
			this.context = context;
			this.infoRequested = infoRequested;
		}

		public void FireItem(RSBItem item)
		{
			items.Add(item);
			last = item;
		}

		/// <summary>The last item received, or null.</summary>
		public RSBItem GetLastItem()
		{
			return last;
		}

		/// <summary>The items received.</summary>
		public LineItemGroupList GetItems()
		{
			return items;
		}

		/// <summary>Lets go of the items; the listener starts empty again.</summary>
		public void Clear()
		{
			items = new LineItemGroupList();
			last = null;
		}
	}
}
