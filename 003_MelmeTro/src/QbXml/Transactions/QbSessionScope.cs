// Stands in for the integration engine's runtime (which the provider carries in-process): the session a request
// runs in, shared by the operations it calls. It lives in this project because the operations cast to it.

using System;
using System.Collections.Generic;
using MelmeTro;

namespace QbXml.Transactions
{
	/// <summary>
	/// The session's named records, e.g. "_connection" (the connection's settings) and "_query"
	/// (the statement being run). They are the named items of the session's language service, so
	/// an item published there (TextService.SetItem) is the record read here and the other way
	/// round. Asking for a record that is not there yet gives a new empty one, kept for the rest of
	/// the session.
	/// </summary>
	public class QbSessionScope
	{
		private readonly TextService language = new TextService();
		private readonly ScriptOptions scriptOptions = new ScriptOptions();

		/// <summary>Request flags the ADO engine sets before each query.</summary>
		public RequestFlags Flags = new RequestFlags();

		public DataRecord GetRecord(string name)
		{
			RSBItem item = language.GetItem(name);
			QbItemWrapper wrapper = item as QbItemWrapper;
			if (wrapper == null)
			{
				wrapper = new QbItemWrapper();
				if (item != null)
				{
					wrapper.CopyFrom(item);
				}
				language.SetItem(name, wrapper);
			}
			return wrapper.GetRecord();
		}

		/// <summary>The session's language service ("language.service").</summary>
		public TextService GetLanguageService() { return language; }

		/// <summary>The options of the table script the session runs.</summary>
		public ScriptOptions GetScriptOptions() { return scriptOptions; }

		/// <summary>Options of the table script run: whether it is an embedded script, and the schema location.</summary>
		public class ScriptOptions
		{
			public bool Embedded;
			public string Location;
		}

		/// <summary>Flags of the current request, set by the ADO engine.</summary>
		public class RequestFlags
		{
			public bool aks;
			public bool akt;
		}
	}
}
