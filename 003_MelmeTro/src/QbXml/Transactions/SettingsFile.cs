// Stands in for the integration engine's runtime (which the provider carries in-process): a settings or script
// file named by path. It lives in this project because CacheConnection creates it.

using System;
using System.IO;

namespace QbXml.Transactions
{
	public class SettingsFile
	{
		private readonly string path;

		public SettingsFile(string path)
		{
			this.path = path;
		}

		/// <summary>True when the file exists.</summary>
		public bool Exists()
		{
			return !string.IsNullOrEmpty(path) && File.Exists(path);
		}
	}
}
