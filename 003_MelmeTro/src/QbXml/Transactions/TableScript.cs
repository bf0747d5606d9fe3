// Stands in for the integration engine's runtime (which the provider carries in-process): a table script. It
// lives in this project because CacheConnection creates it. Scripts are read for their header; running one is
// refused, since this engine interprets no script language.

using System;
using System.IO;
using System.Text.RegularExpressions;

namespace QbXml.Transactions
{
	public class TableScript
	{
		private readonly string path;
		private string text;

		/// <summary>The script's parsed content (its header).</summary>
		public ScriptText Content = new ScriptText(null);

		/// <param name="path">The script file, or null for a script given as text through LoadText.</param>
		public TableScript(string path)
		{
			this.path = path;
		}

		/// <summary>Reads the script file.</summary>
		public void Load()
		{
			text = File.ReadAllText(path);
			Content = new ScriptText(text);
		}

		/// <summary>Takes the script as text (e.g. an embedded one) instead of from its file.</summary>
		public void LoadText(string baseDirectory, string scriptName, string content, object inputs, object outputs)
		{
			text = content;
			Content = new ScriptText(text);
		}

		/// <summary>Would run the script in the session; this engine runs no scripts and says so.</summary>
		public void Run(QbSessionScope scope)
		{
			throw new NotSupportedException("Table scripts are not run by this engine" + (path == null ? "." : ": " + path + "."));
		}

		/// <summary>A script's text.</summary>
		public class ScriptText
		{
			private readonly string text;

			public ScriptText(string text)
			{
				this.text = text;
			}

			/// <summary>
			/// The header: the methods and properties attributes of the script's first &lt;rsb:info&gt;
			/// element, or null when it has none.
			/// </summary>
			public ScriptHeader GetHeader()
			{
				if (text == null) return null;
				Match info = Regex.Match(text, "<rsb:info\\b[^>]*>", RegexOptions.IgnoreCase);
				if (!info.Success) return null;
				ScriptHeader header = new ScriptHeader();
				header.Methods = Attribute(info.Value, "methods");
				header.Properties = Attribute(info.Value, "properties");
				return header;
			}

			private static string Attribute(string tag, string name)
			{
				Match m = Regex.Match(tag, "\\b" + name + "\\s*=\\s*(?:'([^']*)'|\"([^\"]*)\")", RegexOptions.IgnoreCase);
				if (!m.Success) return null;
				return m.Groups[1].Success ? m.Groups[1].Value : m.Groups[2].Value;
			}
		}
	}
}
