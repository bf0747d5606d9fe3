using System;
using System.Collections.Generic;
using System.IO;

namespace MelmeTro.QuickbooksadoOps
{
	/// <summary>
	/// The sections of an .ini file ("[name]" lines followed by "key=value" lines). Lines before
	/// the first section, blank lines and comments (";" or "#") are skipped.
	/// </summary>
	public class IniFileReader
	{
		public List<IniSection> Sections = new List<IniSection>();

		/// <summary>No sections yet.</summary>
		public IniFileReader()
		{
		}

		public IniFileReader(string path)
		{
			IniSection current = null;
			foreach (string raw in File.ReadAllLines(path))
			{
				string line = raw.Trim();
				if (line.Length == 0 || line.StartsWith(";") || line.StartsWith("#"))
				{
					continue;
				}
				if (line.StartsWith("[") && line.EndsWith("]"))
				{
					current = new IniSection();
					current.SectionName = line.Substring(1, line.Length - 2).Trim();
					Sections.Add(current);
					continue;
				}
				int eq = line.IndexOf('=');
				if (current != null && eq > 0)
				{
					current.Lookup[line.Substring(0, eq).Trim()] = line.Substring(eq + 1).Trim();
				}
			}
		}
	}
}
