using System;

namespace QbXml.Transactions
{
	/// <summary>
	/// Substring, split and comparison helpers. Ranges are given as (start, end) with the end
	/// excluded; a range reaching past the text is cut at its end, so e.g. a length limit can be
	/// applied to shorter text.
	/// </summary>
	public static class StringUtil
	{
		/// <summary>True when both are equal without regard to case (two nulls are equal).</summary>
		public static bool EqualsIgnoreCase(string a, string b) { return string.Equals(a, b, StringComparison.OrdinalIgnoreCase); }

		/// <summary>The characters from start up to (not including) end.</summary>
		public static string Substring(string s, int start, int end)
		{
			if (s == null) return null;
			start = Math.Max(0, Math.Min(start, s.Length));
			end = Math.Max(start, Math.Min(end, s.Length));
			return s.Substring(start, end - start);
		}

		/// <summary>The built text from start up to (not including) end.</summary>
		public static string Substring(InfoBuilder sb, int start, int end) { return Substring(sb.ToString(), start, end); }

		/// <summary>The characters from start to the end of the text.</summary>
		public static string Substring(string s, int start) { return s == null ? null : Substring(s, start, s.Length); }
		public static string SubString(string s, int start) { return Substring(s, start); }
		public static string SubstringFrom(string s, int start) { return Substring(s, start); }

		/// <summary>The parts between the delimiters; null gives an empty array.</summary>
		public static string[] Split(string s, string delimiter)
		{
			if (s == null) return new string[0];
			return s.Split(new string[] { delimiter }, StringSplitOptions.None);
		}
	}
}
