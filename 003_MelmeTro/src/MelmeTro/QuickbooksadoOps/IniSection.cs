using System;
using System.Collections;

namespace MelmeTro.QuickbooksadoOps
{
	/// <summary>One section of an .ini file: its name and its keys with their values (null for a missing key).</summary>
	public class IniSection
	{
		public string SectionName;
		public Hashtable Lookup = new Hashtable();
	}
}
