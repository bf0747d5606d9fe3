// Stands in for the integration engine's runtime (which the provider carries in-process): the engine a provider
// connection runs its requests in. It lives in this project because the ADO engine (CacheConnection) creates it.

using System;
using System.Collections;
using MelmeTro;

namespace QbXml.Transactions
{
	/// <summary>
	/// One connection's engine: a session that lasts as long as the connection, and a request
	/// context (GetContext) that StartRequest starts afresh for each request. Operations run through the context's
	/// Call, named as QbRequestContext describes; the operations come from this assembly.
	/// Table scripts (.rsd/.rsb) are not interpreted here: EJ refuses them.
	/// </summary>
	public class EngineConnection : IDisposable
	{
		private readonly string settingsFile;
		private readonly string assemblyDirectory;
		private QbSessionScope session = new QbSessionScope();
		private QbRequestContext context;

		/// <param name="settingsFile">The engine's settings file, or null.</param>
		/// <param name="assemblyDirectory">The folder of the schema's own assemblies, or null; operations are taken from this assembly.</param>
		public EngineConnection(string settingsFile, string assemblyDirectory)
		{
			this.settingsFile = settingsFile;
			this.assemblyDirectory = assemblyDirectory;
			StartRequest();
		}

		/// <summary>Starts a new request: empty input and output, no listener; the session stays.</summary>
		public void StartRequest()
		{
			context = new QbRequestContext(new QbItemWrapper(), null, session, null);
		}

		/// <summary>The current request's context.</summary>
		public RSBContext GetContext()
		{
			return context;
		}

		/// <summary>The current request's input item.</summary>
		public RSBItem GetInputItem()
		{
			return context.GetInputItem();
		}

		/// <summary>The current request's output item.</summary>
		public RSBItem GetOutputItem()
		{
			return context.GetOutputItem();
		}

		/// <summary>Sets the listener that receives the items the request pushes.</summary>
		public void SetCallback(RSBCallback listener)
		{
			context.SetCallback(listener);
		}

		/// <summary>
		/// Hands the request its contexts. The connection's context (ConnectionContext) becomes the session's
		/// "_connection" record; the others carry their own data to whoever reads them.
		/// </summary>
		public void SetContexts(RSBBasicItem[] contexts)
		{
			foreach (RSBBasicItem c in contexts)
			{
				ConnectionContext connection = c as ConnectionContext;
				if (connection != null)
				{
					connection.Fill(session.GetRecord("_connection"));
				}
			}
		}

		/// <summary>Sets the request's inputs from the table: a string value as one value, a string[] as several.</summary>
		public void SetParameters(Hashtable parameters)
		{
			RSBItem input = context.GetInputItem();
			foreach (DictionaryEntry e in parameters)
			{
				string name = (string)e.Key;
				string[] many = e.Value as string[];
				if (many == null)
				{
					input.SetAttr(name, e.Value == null ? null : e.Value.ToString());
					continue;
				}
				for (int i = 0; i < many.Length; i++)
				{
					input.SetAttr(name, many[i], i);
				}
			}
		}

		/// <summary>Would run a table script; this engine runs no scripts and says so.</summary>
		public void RunScript(string script)
		{
			throw new NotSupportedException("Table scripts are not run by this engine: " + script + ".");
		}

		public void Dispose()
		{
			session = new QbSessionScope();
			StartRequest();
		}
	}
}
