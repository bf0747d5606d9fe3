// Stands in for the integration engine's runtime (which the provider carries in-process): the context an
// operation runs in. It lives in this project because the operations cast their context to it; the example host
// (stubs/RsbHost/Host) and the ADO engine run operations through it.

using System;
using System.Collections.Generic;
using System.Reflection;
using System.Text.RegularExpressions;
using MelmeTro;

namespace QbXml.Transactions
{
	/// <summary>
	/// Runs an operation: it holds the input item, fills the output item and hands each pushed item
	/// to the caller's callback, and runs the operations this one calls in the same session.
	/// <para>
	/// Operations are named as the operations' own calls name them: "qb" + class name for the
	/// classes of MelmeTro.QbOps (qbAddCustomer is AddCustomer) and "quickbooksado" + class name
	/// for those of MelmeTro.QuickbooksadoOps (quickbooksadoSearch is Search); the class name is
	/// matched without regard to case.
	/// </para>
	/// <para>
	/// An operation whose Info() declares a namespace (&lt;ns prefix=qb .../&gt;) hands its items
	/// over with that prefix on each attribute name that has none (name becomes qb:name).
	/// </para>
	/// <para>
	/// An input that the operation's Info() declares with a default (def='6.0' or default='entity')
	/// and that the caller leaves out gets that default, as the engine hands it over; a repeated
	/// input (name#) left out stays without values.
	/// </para>
	/// </summary>
	public class QbRequestContext : MIRORELContext
	{
		private static readonly string[][] OperationPrefixes = new string[][] {
			new string[] { "quickbooksado", "MelmeTro.QuickbooksadoOps." },
			new string[] { "qb", "MelmeTro.QbOps." }
		};

		private readonly QbItemWrapper input;
		private QbItemWrapper output = new QbItemWrapper();
		private RSBCallback callback;
		private readonly QbSessionScope session;
		private readonly string prefix;

		/// <param name="input">The operation's inputs.</param>
		/// <param name="callback">Receives each item the operation pushes; may be null.</param>
		/// <param name="session">The session the operation and those it calls share.</param>
		/// <param name="prefix">The namespace prefix the operation's items get, or null.</param>
		public QbRequestContext(RSBItem input, RSBCallback callback, QbSessionScope session, string prefix)
		{
			this.input = new QbItemWrapper();
			this.input.CopyFrom(input);
			this.callback = callback;
			this.session = session;
			this.prefix = prefix;
		}

		/// <summary>The operation class the name stands for, or null when there is none.</summary>
		public static Type FindOperation(string name)
		{
			foreach (string[] p in OperationPrefixes)
			{
				if (name.Length > p[0].Length && name.StartsWith(p[0], StringComparison.OrdinalIgnoreCase))
				{
					string full = p[1] + name.Substring(p[0].Length);
					foreach (Type t in typeof(QbRequestContext).Assembly.GetTypes())
					{
						if (string.Equals(t.FullName, full, StringComparison.OrdinalIgnoreCase)
							&& typeof(MIRORELOperation).IsAssignableFrom(t) && !t.IsAbstract)
						{
							return t;
						}
					}
				}
			}
			return null;
		}

		/// <summary>The namespace prefix an operation's Info() declares, or null.</summary>
		public static string GetNamespacePrefix(MIRORELOperation op)
		{
			Match m = Regex.Match(op.Info() ?? "", "<ns\\s+prefix\\s*=\\s*['\"]?([A-Za-z0-9_]+)");
			return m.Success ? m.Groups[1].Value : null;
		}

		/// <summary>Creates the named operation and runs it with the input; its items go to the callback.</summary>
		public static void Run(string name, RSBItem input, RSBCallback callback, QbSessionScope session)
		{
			Type t = FindOperation(name);
			if (t == null)
			{
				throw new RSBException("unknown_operation", "The operation '" + name + "' does not exist.");
			}
			MIRORELOperation op = (MIRORELOperation)Activator.CreateInstance(t);
			QbRequestContext ctx = new QbRequestContext(input, callback, session, GetNamespacePrefix(op));
			ctx.ApplyDefaults(op.Info());
			op.Exec(ctx);
		}

		/// <summary>Gives each single input the info declares with a default, and the caller left out, that default.</summary>
		private void ApplyDefaults(string info)
		{
			MatchCollection inputs = Regex.Matches(info ?? "", "<(?:rsb:)?input\\s+name\\s*=\\s*['\"]?([^'\"\\s/>]+)");
			for (int i = 0; i < inputs.Count; i++)
			{
				int end = i + 1 < inputs.Count ? inputs[i + 1].Index : info.Length;
				string rest = info.Substring(inputs[i].Index, end - inputs[i].Index);
				int close = rest.IndexOf('<', 1);
				if (close > 0) rest = rest.Substring(0, close);
				Match def = Regex.Match(rest, "\\s(?:def|default)\\s*=\\s*(?:'([^']*)'|\"([^\"]*)\")", RegexOptions.IgnoreCase);
				string name = inputs[i].Groups[1].Value;
				if (def.Success && !name.EndsWith("#") && input.GetAttrCount(name) == 0)
				{
					input.SetAttr(name, def.Groups[1].Success ? def.Groups[1].Value : def.Groups[2].Value, 0);
				}
			}
		}

		/// <summary>Engine side: sets the callback that receives the pushed items.</summary>
		public void SetCallback(RSBCallback callback) { this.callback = callback; }

		public QbSessionScope GetSession() { return session; }

		public string GetInput(string name) { return input.GetAttr(name); }
		public string GetInput(string name, int i) { return input.GetAttr(name, i); }
		public int GetInputCount(string name) { return input.GetAttrCount(name); }

		public void SetOutput(string name, string value) { output.SetAttr(name, value); }
		public void SetOutput(string name, string value, int i) { output.SetAttr(name, value, i); }

		public void PushItem()
		{
			QbItemWrapper item = output;
			output = new QbItemWrapper();
			if (callback == null)
			{
				return;
			}
			if (prefix == null || item.IsEngineItem())
			{
				callback.FireItem(item);
				return;
			}
			QbItemWrapper named = new QbItemWrapper();
			foreach (string name in item.ListAttrs())
			{
				string to = name.IndexOf(':') >= 0 ? name : prefix + ":" + name;
				for (int i = 0; i < item.GetAttrCount(name); i++)
				{
					named.SetAttr(to, item.GetAttr(name, i), i);
				}
			}
			callback.FireItem(named);
		}

		public void PushItem(string name, string value)
		{
			SetOutput(name, value);
			PushItem();
		}

		public void Clear() { output.Clear(null); }
		public void Clear(string pattern) { output.Clear(pattern); }

		public RSBItem GetInputItem() { return input; }
		public RSBItem GetOutputItem() { return output; }
		public RSBItem CreateItem() { return new QbItemWrapper(); }

		public void Call(string operation, RSBItem input) { Run(operation, input, callback, session); }
		public void Call(string operation, RSBItem input, RSBCallback callback) { Run(operation, input, callback, session); }
		public void Call(string operation, RSBItem input, RSBCallback callback, object output, object state) { Run(operation, input, callback, session); }

		/// <summary>"language.service": the session's TextService (its named items are the session's records); else null.</summary>
		public object GetService(string name)
		{
			return name == "language.service" ? session.GetLanguageService() : null;
		}
	}
}
